Partial Class ParametrosAplicacion
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'TableLayoutPanel2
        '
        TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 3
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel2.Size = New System.Drawing.Size(866, 349)
        TableLayoutPanel2.TabIndex = 0
        '
        'chbGastosAdministrativosCero
        '
        chbGastosAdministrativosCero.AutoSize = True
        chbGastosAdministrativosCero.BindearPropiedadControl = Nothing
        chbGastosAdministrativosCero.BindearPropiedadEntidad = Nothing
        chbGastosAdministrativosCero.ForeColorFocus = System.Drawing.Color.Red
        chbGastosAdministrativosCero.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        chbGastosAdministrativosCero.IsPK = False
        chbGastosAdministrativosCero.IsRequired = False
        chbGastosAdministrativosCero.Key = Nothing
        chbGastosAdministrativosCero.LabelAsoc = Nothing
        chbGastosAdministrativosCero.Location = New System.Drawing.Point(3, 329)
        chbGastosAdministrativosCero.Name = "chbGastosAdministrativosCero"
        chbGastosAdministrativosCero.Size = New System.Drawing.Size(256, 17)
        chbGastosAdministrativosCero.TabIndex = 4
        chbGastosAdministrativosCero.Text = "Generar item con Gastos Administrativos en Cero"
        chbGastosAdministrativosCero.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        GroupBox5.Controls.Add(TableLayoutPanel3)
        GroupBox5.Location = New System.Drawing.Point(3, 3)
        GroupBox5.Name = "GroupBox5"
        TableLayoutPanel2.SetRowSpan(GroupBox5, 2)
        GroupBox5.Size = New System.Drawing.Size(282, 320)
        GroupBox5.TabIndex = 0
        GroupBox5.TabStop = False
        GroupBox5.Text = "Expensas"
        '
        'TableLayoutPanel3
        '
        TableLayoutPanel3.ColumnCount = 2
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel3.Controls.Add(lblCargosConceptoExpensasImporteExpensas, 0, 4)
        TableLayoutPanel3.Controls.Add(lblCargosConceptoExpensasImporteExpensasAdicionalEslora, 0, 5)
        TableLayoutPanel3.Controls.Add(lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal, 0, 6)
        TableLayoutPanel3.Controls.Add(lblCargosConceptoExpensasImporteGastosAdminnistrativos, 0, 7)
        TableLayoutPanel3.Controls.Add(lblCargosConceptoExpensasImporteServicios, 0, 8)
        TableLayoutPanel3.Controls.Add(txtCargosConceptoExpensasImporteExpensasAdicionalEslora, 1, 5)
        TableLayoutPanel3.Controls.Add(txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal, 1, 6)
        TableLayoutPanel3.Controls.Add(txtCargosConceptoExpensasImporteGastosAdminnistrativos, 1, 7)
        TableLayoutPanel3.Controls.Add(txtCargosConceptoExpensasImporteServicios, 1, 8)
        TableLayoutPanel3.Controls.Add(lblCargosConceptoExpensasTipoComprobante, 0, 0)
        TableLayoutPanel3.Controls.Add(cmbCargosConceptoExpensasTiposComprobantes, 1, 0)
        TableLayoutPanel3.Controls.Add(txtCargosConceptoExpensasImporteExpensas, 1, 4)
        TableLayoutPanel3.Controls.Add(lblFechaFacturaExpensas, 0, 1)
        TableLayoutPanel3.Controls.Add(cmbFechaFacturaExpensas, 1, 1)
        TableLayoutPanel3.Controls.Add(lblPeriodoFacturaExpensas, 0, 2)
        TableLayoutPanel3.Controls.Add(cmbPeriodoFacturaExpensas, 1, 2)
        TableLayoutPanel3.Controls.Add(lblFormaPagoExpensas, 0, 3)
        TableLayoutPanel3.Controls.Add(cmbFormaPagoExpensas, 1, 3)
        TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel3.Location = New System.Drawing.Point(3, 16)
        TableLayoutPanel3.Name = "TableLayoutPanel3"
        TableLayoutPanel3.RowCount = 10
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel3.Size = New System.Drawing.Size(276, 301)
        TableLayoutPanel3.TabIndex = 0
        '
        'lblCargosConceptoExpensasImporteExpensas
        '
        lblCargosConceptoExpensasImporteExpensas.AutoSize = True
        lblCargosConceptoExpensasImporteExpensas.LabelAsoc = Nothing
        lblCargosConceptoExpensasImporteExpensas.Location = New System.Drawing.Point(3, 111)
        lblCargosConceptoExpensasImporteExpensas.Name = "lblCargosConceptoExpensasImporteExpensas"
        lblCargosConceptoExpensasImporteExpensas.Size = New System.Drawing.Size(53, 13)
        lblCargosConceptoExpensasImporteExpensas.TabIndex = 8
        lblCargosConceptoExpensasImporteExpensas.Text = "Expensas"
        '
        'lblCargosConceptoExpensasImporteExpensasAdicionalEslora
        '
        lblCargosConceptoExpensasImporteExpensasAdicionalEslora.AutoSize = True
        lblCargosConceptoExpensasImporteExpensasAdicionalEslora.LabelAsoc = Nothing
        lblCargosConceptoExpensasImporteExpensasAdicionalEslora.Location = New System.Drawing.Point(3, 137)
        lblCargosConceptoExpensasImporteExpensasAdicionalEslora.Name = "lblCargosConceptoExpensasImporteExpensasAdicionalEslora"
        lblCargosConceptoExpensasImporteExpensasAdicionalEslora.Size = New System.Drawing.Size(82, 13)
        lblCargosConceptoExpensasImporteExpensasAdicionalEslora.TabIndex = 10
        lblCargosConceptoExpensasImporteExpensasAdicionalEslora.Text = "Adicional Eslora"
        '
        'lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal
        '
        lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.AutoSize = True
        lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.LabelAsoc = Nothing
        lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Location = New System.Drawing.Point(3, 163)
        lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Name = "lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal"
        lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Size = New System.Drawing.Size(107, 13)
        lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.TabIndex = 12
        lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Text = "Adicional Altura Total"
        '
        'lblCargosConceptoExpensasImporteGastosAdminnistrativos
        '
        lblCargosConceptoExpensasImporteGastosAdminnistrativos.AutoSize = True
        lblCargosConceptoExpensasImporteGastosAdminnistrativos.LabelAsoc = Nothing
        lblCargosConceptoExpensasImporteGastosAdminnistrativos.Location = New System.Drawing.Point(3, 189)
        lblCargosConceptoExpensasImporteGastosAdminnistrativos.Name = "lblCargosConceptoExpensasImporteGastosAdminnistrativos"
        lblCargosConceptoExpensasImporteGastosAdminnistrativos.Size = New System.Drawing.Size(113, 13)
        lblCargosConceptoExpensasImporteGastosAdminnistrativos.TabIndex = 14
        lblCargosConceptoExpensasImporteGastosAdminnistrativos.Text = "Gastos Administrativos"
        '
        'lblCargosConceptoExpensasImporteServicios
        '
        lblCargosConceptoExpensasImporteServicios.AutoSize = True
        lblCargosConceptoExpensasImporteServicios.LabelAsoc = Nothing
        lblCargosConceptoExpensasImporteServicios.Location = New System.Drawing.Point(3, 215)
        lblCargosConceptoExpensasImporteServicios.Name = "lblCargosConceptoExpensasImporteServicios"
        lblCargosConceptoExpensasImporteServicios.Size = New System.Drawing.Size(50, 13)
        lblCargosConceptoExpensasImporteServicios.TabIndex = 16
        lblCargosConceptoExpensasImporteServicios.Text = "Servicios"
        '
        'txtCargosConceptoExpensasImporteExpensasAdicionalEslora
        '
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.BindearPropiedadControl = Nothing
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.BindearPropiedadEntidad = Nothing
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.ForeColorFocus = System.Drawing.Color.Red
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.Formato = ""
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.IsDecimal = False
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.IsNumber = False
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.IsPK = False
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.IsRequired = False
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.Key = ""
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.LabelAsoc = lblCargosConceptoExpensasImporteExpensasAdicionalEslora
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.Location = New System.Drawing.Point(122, 140)
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.MaxLength = 6
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.Name = "txtCargosConceptoExpensasImporteExpensasAdicionalEslora"
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.Size = New System.Drawing.Size(100, 20)
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.TabIndex = 11
        txtCargosConceptoExpensasImporteExpensasAdicionalEslora.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal
        '
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.BindearPropiedadControl = Nothing
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.BindearPropiedadEntidad = Nothing
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.ForeColorFocus = System.Drawing.Color.Red
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Formato = ""
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.IsDecimal = False
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.IsNumber = False
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.IsPK = False
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.IsRequired = False
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Key = ""
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.LabelAsoc = lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Location = New System.Drawing.Point(122, 166)
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.MaxLength = 6
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Name = "txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal"
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Size = New System.Drawing.Size(100, 20)
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.TabIndex = 13
        txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCargosConceptoExpensasImporteGastosAdminnistrativos
        '
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.BindearPropiedadControl = Nothing
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.BindearPropiedadEntidad = Nothing
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.ForeColorFocus = System.Drawing.Color.Red
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.Formato = ""
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.IsDecimal = False
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.IsNumber = False
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.IsPK = False
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.IsRequired = False
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.Key = ""
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.LabelAsoc = lblCargosConceptoExpensasImporteGastosAdminnistrativos
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.Location = New System.Drawing.Point(122, 192)
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.MaxLength = 6
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.Name = "txtCargosConceptoExpensasImporteGastosAdminnistrativos"
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.Size = New System.Drawing.Size(100, 20)
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.TabIndex = 15
        txtCargosConceptoExpensasImporteGastosAdminnistrativos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCargosConceptoExpensasImporteServicios
        '
        txtCargosConceptoExpensasImporteServicios.BindearPropiedadControl = Nothing
        txtCargosConceptoExpensasImporteServicios.BindearPropiedadEntidad = Nothing
        txtCargosConceptoExpensasImporteServicios.ForeColorFocus = System.Drawing.Color.Red
        txtCargosConceptoExpensasImporteServicios.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        txtCargosConceptoExpensasImporteServicios.Formato = ""
        txtCargosConceptoExpensasImporteServicios.IsDecimal = False
        txtCargosConceptoExpensasImporteServicios.IsNumber = False
        txtCargosConceptoExpensasImporteServicios.IsPK = False
        txtCargosConceptoExpensasImporteServicios.IsRequired = False
        txtCargosConceptoExpensasImporteServicios.Key = ""
        txtCargosConceptoExpensasImporteServicios.LabelAsoc = lblCargosConceptoExpensasImporteServicios
        txtCargosConceptoExpensasImporteServicios.Location = New System.Drawing.Point(122, 218)
        txtCargosConceptoExpensasImporteServicios.MaxLength = 6
        txtCargosConceptoExpensasImporteServicios.Name = "txtCargosConceptoExpensasImporteServicios"
        txtCargosConceptoExpensasImporteServicios.Size = New System.Drawing.Size(100, 20)
        txtCargosConceptoExpensasImporteServicios.TabIndex = 17
        txtCargosConceptoExpensasImporteServicios.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCargosConceptoExpensasTipoComprobante
        '
        lblCargosConceptoExpensasTipoComprobante.AutoSize = True
        lblCargosConceptoExpensasTipoComprobante.LabelAsoc = Nothing
        lblCargosConceptoExpensasTipoComprobante.Location = New System.Drawing.Point(3, 0)
        lblCargosConceptoExpensasTipoComprobante.Name = "lblCargosConceptoExpensasTipoComprobante"
        lblCargosConceptoExpensasTipoComprobante.Size = New System.Drawing.Size(108, 13)
        lblCargosConceptoExpensasTipoComprobante.TabIndex = 0
        lblCargosConceptoExpensasTipoComprobante.Text = "Tipo de comprobante"
        '
        'cmbCargosConceptoExpensasTiposComprobantes
        '
        cmbCargosConceptoExpensasTiposComprobantes.BindearPropiedadControl = Nothing
        cmbCargosConceptoExpensasTiposComprobantes.BindearPropiedadEntidad = Nothing
        cmbCargosConceptoExpensasTiposComprobantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbCargosConceptoExpensasTiposComprobantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCargosConceptoExpensasTiposComprobantes.ForeColorFocus = System.Drawing.Color.Red
        cmbCargosConceptoExpensasTiposComprobantes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        cmbCargosConceptoExpensasTiposComprobantes.FormattingEnabled = True
        cmbCargosConceptoExpensasTiposComprobantes.IsPK = False
        cmbCargosConceptoExpensasTiposComprobantes.IsRequired = False
        cmbCargosConceptoExpensasTiposComprobantes.Key = Nothing
        cmbCargosConceptoExpensasTiposComprobantes.LabelAsoc = Nothing
        cmbCargosConceptoExpensasTiposComprobantes.Location = New System.Drawing.Point(122, 3)
        cmbCargosConceptoExpensasTiposComprobantes.Name = "cmbCargosConceptoExpensasTiposComprobantes"
        cmbCargosConceptoExpensasTiposComprobantes.Size = New System.Drawing.Size(151, 24)
        cmbCargosConceptoExpensasTiposComprobantes.TabIndex = 1
        '
        'txtCargosConceptoExpensasImporteExpensas
        '
        txtCargosConceptoExpensasImporteExpensas.BindearPropiedadControl = Nothing
        txtCargosConceptoExpensasImporteExpensas.BindearPropiedadEntidad = Nothing
        txtCargosConceptoExpensasImporteExpensas.ForeColorFocus = System.Drawing.Color.Red
        txtCargosConceptoExpensasImporteExpensas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        txtCargosConceptoExpensasImporteExpensas.Formato = ""
        txtCargosConceptoExpensasImporteExpensas.IsDecimal = False
        txtCargosConceptoExpensasImporteExpensas.IsNumber = False
        txtCargosConceptoExpensasImporteExpensas.IsPK = False
        txtCargosConceptoExpensasImporteExpensas.IsRequired = False
        txtCargosConceptoExpensasImporteExpensas.Key = ""
        txtCargosConceptoExpensasImporteExpensas.LabelAsoc = lblCargosConceptoExpensasImporteExpensas
        txtCargosConceptoExpensasImporteExpensas.Location = New System.Drawing.Point(122, 114)
        txtCargosConceptoExpensasImporteExpensas.MaxLength = 6
        txtCargosConceptoExpensasImporteExpensas.Name = "txtCargosConceptoExpensasImporteExpensas"
        txtCargosConceptoExpensasImporteExpensas.Size = New System.Drawing.Size(100, 20)
        txtCargosConceptoExpensasImporteExpensas.TabIndex = 9
        txtCargosConceptoExpensasImporteExpensas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFechaFacturaExpensas
        '
        lblFechaFacturaExpensas.AutoSize = True
        lblFechaFacturaExpensas.LabelAsoc = Nothing
        lblFechaFacturaExpensas.Location = New System.Drawing.Point(3, 30)
        lblFechaFacturaExpensas.Name = "lblFechaFacturaExpensas"
        lblFechaFacturaExpensas.Size = New System.Drawing.Size(76, 13)
        lblFechaFacturaExpensas.TabIndex = 2
        lblFechaFacturaExpensas.Text = "Fecha Factura"
        '
        'cmbFechaFacturaExpensas
        '
        cmbFechaFacturaExpensas.BindearPropiedadControl = Nothing
        cmbFechaFacturaExpensas.BindearPropiedadEntidad = Nothing
        cmbFechaFacturaExpensas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbFechaFacturaExpensas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        cmbFechaFacturaExpensas.ForeColorFocus = System.Drawing.Color.Red
        cmbFechaFacturaExpensas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        cmbFechaFacturaExpensas.FormattingEnabled = True
        cmbFechaFacturaExpensas.IsPK = False
        cmbFechaFacturaExpensas.IsRequired = False
        cmbFechaFacturaExpensas.ItemHeight = 13
        cmbFechaFacturaExpensas.Key = Nothing
        cmbFechaFacturaExpensas.LabelAsoc = Nothing
        cmbFechaFacturaExpensas.Location = New System.Drawing.Point(122, 33)
        cmbFechaFacturaExpensas.Name = "cmbFechaFacturaExpensas"
        cmbFechaFacturaExpensas.Size = New System.Drawing.Size(151, 21)
        cmbFechaFacturaExpensas.TabIndex = 3
        '
        'lblPeriodoFacturaExpensas
        '
        lblPeriodoFacturaExpensas.AutoSize = True
        lblPeriodoFacturaExpensas.LabelAsoc = Nothing
        lblPeriodoFacturaExpensas.Location = New System.Drawing.Point(3, 57)
        lblPeriodoFacturaExpensas.Name = "lblPeriodoFacturaExpensas"
        lblPeriodoFacturaExpensas.Size = New System.Drawing.Size(105, 13)
        lblPeriodoFacturaExpensas.TabIndex = 4
        lblPeriodoFacturaExpensas.Text = "Facturar con periodo"
        '
        'cmbPeriodoFacturaExpensas
        '
        cmbPeriodoFacturaExpensas.BindearPropiedadControl = Nothing
        cmbPeriodoFacturaExpensas.BindearPropiedadEntidad = Nothing
        cmbPeriodoFacturaExpensas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbPeriodoFacturaExpensas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        cmbPeriodoFacturaExpensas.ForeColorFocus = System.Drawing.Color.Red
        cmbPeriodoFacturaExpensas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        cmbPeriodoFacturaExpensas.FormattingEnabled = True
        cmbPeriodoFacturaExpensas.IsPK = False
        cmbPeriodoFacturaExpensas.IsRequired = False
        cmbPeriodoFacturaExpensas.ItemHeight = 13
        cmbPeriodoFacturaExpensas.Key = Nothing
        cmbPeriodoFacturaExpensas.LabelAsoc = lblPeriodoFacturaExpensas
        cmbPeriodoFacturaExpensas.Location = New System.Drawing.Point(122, 60)
        cmbPeriodoFacturaExpensas.Name = "cmbPeriodoFacturaExpensas"
        cmbPeriodoFacturaExpensas.Size = New System.Drawing.Size(151, 21)
        cmbPeriodoFacturaExpensas.TabIndex = 5
        '
        'lblFormaPagoExpensas
        '
        lblFormaPagoExpensas.AutoSize = True
        lblFormaPagoExpensas.LabelAsoc = Nothing
        lblFormaPagoExpensas.Location = New System.Drawing.Point(3, 84)
        lblFormaPagoExpensas.Name = "lblFormaPagoExpensas"
        lblFormaPagoExpensas.Size = New System.Drawing.Size(79, 13)
        lblFormaPagoExpensas.TabIndex = 6
        lblFormaPagoExpensas.Text = "Forma de Pago"
        '
        'cmbFormaPagoExpensas
        '
        cmbFormaPagoExpensas.BindearPropiedadControl = Nothing
        cmbFormaPagoExpensas.BindearPropiedadEntidad = Nothing
        cmbFormaPagoExpensas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbFormaPagoExpensas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        cmbFormaPagoExpensas.ForeColorFocus = System.Drawing.Color.Red
        cmbFormaPagoExpensas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        cmbFormaPagoExpensas.FormattingEnabled = True
        cmbFormaPagoExpensas.IsPK = False
        cmbFormaPagoExpensas.IsRequired = False
        cmbFormaPagoExpensas.ItemHeight = 13
        cmbFormaPagoExpensas.Key = Nothing
        cmbFormaPagoExpensas.LabelAsoc = lblFormaPagoExpensas
        cmbFormaPagoExpensas.Location = New System.Drawing.Point(122, 87)
        cmbFormaPagoExpensas.Name = "cmbFormaPagoExpensas"
        cmbFormaPagoExpensas.Size = New System.Drawing.Size(151, 21)
        cmbFormaPagoExpensas.TabIndex = 7
        '
        'GroupBox6
        '
        GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        GroupBox6.Controls.Add(TableLayoutPanel4)
        GroupBox6.Location = New System.Drawing.Point(291, 3)
        GroupBox6.Name = "GroupBox6"
        TableLayoutPanel2.SetRowSpan(GroupBox6, 2)
        GroupBox6.Size = New System.Drawing.Size(282, 320)
        GroupBox6.TabIndex = 1
        GroupBox6.TabStop = False
        GroupBox6.Text = "Alquileres"
        '
        'TableLayoutPanel4
        '
        TableLayoutPanel4.ColumnCount = 2
        TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel4.Controls.Add(lblCargosConceptoAlquileresImporteAlquiler, 0, 4)
        TableLayoutPanel4.Controls.Add(lblCargosConceptoAlquileresImporteExpensasAdicionalEslora, 0, 5)
        TableLayoutPanel4.Controls.Add(lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal, 0, 6)
        TableLayoutPanel4.Controls.Add(txtCargosConceptoAlquileresImporteAlquiler, 1, 4)
        TableLayoutPanel4.Controls.Add(txtCargosConceptoAlquileresImporteExpensasAdicionalEslora, 1, 5)
        TableLayoutPanel4.Controls.Add(txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal, 1, 6)
        TableLayoutPanel4.Controls.Add(lblCargosConceptoAlquileresTipoComprobante, 0, 0)
        TableLayoutPanel4.Controls.Add(cmbCargosConceptoAlquileresTiposComprobantes, 1, 0)
        TableLayoutPanel4.Controls.Add(lblFechaFacturaAlquileres, 0, 1)
        TableLayoutPanel4.Controls.Add(cmbFechaFacturaAlquileres, 1, 1)
        TableLayoutPanel4.Controls.Add(lblPeriodoFacturaAlquileres, 0, 2)
        TableLayoutPanel4.Controls.Add(cmbPeriodoFacturaAlquileres, 1, 2)
        TableLayoutPanel4.Controls.Add(lblFormaPagoAlquileres, 0, 3)
        TableLayoutPanel4.Controls.Add(cmbFormaPagoAlquileres, 1, 3)
        TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel4.Location = New System.Drawing.Point(3, 16)
        TableLayoutPanel4.Name = "TableLayoutPanel4"
        TableLayoutPanel4.RowCount = 8
        TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel4.Size = New System.Drawing.Size(276, 301)
        TableLayoutPanel4.TabIndex = 0
        '
        'lblCargosConceptoAlquileresImporteAlquiler
        '
        lblCargosConceptoAlquileresImporteAlquiler.AutoSize = True
        lblCargosConceptoAlquileresImporteAlquiler.LabelAsoc = Nothing
        lblCargosConceptoAlquileresImporteAlquiler.Location = New System.Drawing.Point(3, 111)
        lblCargosConceptoAlquileresImporteAlquiler.Name = "lblCargosConceptoAlquileresImporteAlquiler"
        lblCargosConceptoAlquileresImporteAlquiler.Size = New System.Drawing.Size(53, 13)
        lblCargosConceptoAlquileresImporteAlquiler.TabIndex = 8
        lblCargosConceptoAlquileresImporteAlquiler.Text = "Expensas"
        '
        'lblCargosConceptoAlquileresImporteExpensasAdicionalEslora
        '
        lblCargosConceptoAlquileresImporteExpensasAdicionalEslora.AutoSize = True
        lblCargosConceptoAlquileresImporteExpensasAdicionalEslora.LabelAsoc = Nothing
        lblCargosConceptoAlquileresImporteExpensasAdicionalEslora.Location = New System.Drawing.Point(3, 137)
        lblCargosConceptoAlquileresImporteExpensasAdicionalEslora.Name = "lblCargosConceptoAlquileresImporteExpensasAdicionalEslora"
        lblCargosConceptoAlquileresImporteExpensasAdicionalEslora.Size = New System.Drawing.Size(82, 13)
        lblCargosConceptoAlquileresImporteExpensasAdicionalEslora.TabIndex = 10
        lblCargosConceptoAlquileresImporteExpensasAdicionalEslora.Text = "Adicional Eslora"
        '
        'lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal
        '
        lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.AutoSize = True
        lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.LabelAsoc = Nothing
        lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Location = New System.Drawing.Point(3, 163)
        lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Name = "lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal"
        lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Size = New System.Drawing.Size(107, 13)
        lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.TabIndex = 12
        lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Text = "Adicional Altura Total"
        '
        'txtCargosConceptoAlquileresImporteAlquiler
        '
        txtCargosConceptoAlquileresImporteAlquiler.BindearPropiedadControl = Nothing
        txtCargosConceptoAlquileresImporteAlquiler.BindearPropiedadEntidad = Nothing
        txtCargosConceptoAlquileresImporteAlquiler.ForeColorFocus = System.Drawing.Color.Red
        txtCargosConceptoAlquileresImporteAlquiler.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        txtCargosConceptoAlquileresImporteAlquiler.Formato = ""
        txtCargosConceptoAlquileresImporteAlquiler.IsDecimal = False
        txtCargosConceptoAlquileresImporteAlquiler.IsNumber = False
        txtCargosConceptoAlquileresImporteAlquiler.IsPK = False
        txtCargosConceptoAlquileresImporteAlquiler.IsRequired = False
        txtCargosConceptoAlquileresImporteAlquiler.Key = ""
        txtCargosConceptoAlquileresImporteAlquiler.LabelAsoc = lblCargosConceptoAlquileresImporteAlquiler
        txtCargosConceptoAlquileresImporteAlquiler.Location = New System.Drawing.Point(117, 114)
        txtCargosConceptoAlquileresImporteAlquiler.MaxLength = 6
        txtCargosConceptoAlquileresImporteAlquiler.Name = "txtCargosConceptoAlquileresImporteAlquiler"
        txtCargosConceptoAlquileresImporteAlquiler.Size = New System.Drawing.Size(100, 20)
        txtCargosConceptoAlquileresImporteAlquiler.TabIndex = 9
        txtCargosConceptoAlquileresImporteAlquiler.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCargosConceptoAlquileresImporteExpensasAdicionalEslora
        '
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.BindearPropiedadControl = Nothing
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.BindearPropiedadEntidad = Nothing
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.ForeColorFocus = System.Drawing.Color.Red
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.Formato = ""
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.IsDecimal = False
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.IsNumber = False
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.IsPK = False
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.IsRequired = False
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.Key = ""
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.LabelAsoc = lblCargosConceptoAlquileresImporteExpensasAdicionalEslora
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.Location = New System.Drawing.Point(117, 140)
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.MaxLength = 6
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.Name = "txtCargosConceptoAlquileresImporteExpensasAdicionalEslora"
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.Size = New System.Drawing.Size(100, 20)
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.TabIndex = 11
        txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal
        '
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.BindearPropiedadControl = Nothing
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.BindearPropiedadEntidad = Nothing
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.ForeColorFocus = System.Drawing.Color.Red
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Formato = ""
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.IsDecimal = False
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.IsNumber = False
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.IsPK = False
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.IsRequired = False
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Key = ""
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.LabelAsoc = lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Location = New System.Drawing.Point(117, 166)
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.MaxLength = 6
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Name = "txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal"
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Size = New System.Drawing.Size(100, 20)
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.TabIndex = 13
        txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCargosConceptoAlquileresTipoComprobante
        '
        lblCargosConceptoAlquileresTipoComprobante.AutoSize = True
        lblCargosConceptoAlquileresTipoComprobante.LabelAsoc = Nothing
        lblCargosConceptoAlquileresTipoComprobante.Location = New System.Drawing.Point(3, 0)
        lblCargosConceptoAlquileresTipoComprobante.Name = "lblCargosConceptoAlquileresTipoComprobante"
        lblCargosConceptoAlquileresTipoComprobante.Size = New System.Drawing.Size(108, 13)
        lblCargosConceptoAlquileresTipoComprobante.TabIndex = 0
        lblCargosConceptoAlquileresTipoComprobante.Text = "Tipo de comprobante"
        '
        'cmbCargosConceptoAlquileresTiposComprobantes
        '
        cmbCargosConceptoAlquileresTiposComprobantes.BindearPropiedadControl = Nothing
        cmbCargosConceptoAlquileresTiposComprobantes.BindearPropiedadEntidad = Nothing
        cmbCargosConceptoAlquileresTiposComprobantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbCargosConceptoAlquileresTiposComprobantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCargosConceptoAlquileresTiposComprobantes.ForeColorFocus = System.Drawing.Color.Red
        cmbCargosConceptoAlquileresTiposComprobantes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        cmbCargosConceptoAlquileresTiposComprobantes.FormattingEnabled = True
        cmbCargosConceptoAlquileresTiposComprobantes.IsPK = False
        cmbCargosConceptoAlquileresTiposComprobantes.IsRequired = False
        cmbCargosConceptoAlquileresTiposComprobantes.Key = Nothing
        cmbCargosConceptoAlquileresTiposComprobantes.LabelAsoc = Nothing
        cmbCargosConceptoAlquileresTiposComprobantes.Location = New System.Drawing.Point(117, 3)
        cmbCargosConceptoAlquileresTiposComprobantes.Name = "cmbCargosConceptoAlquileresTiposComprobantes"
        cmbCargosConceptoAlquileresTiposComprobantes.Size = New System.Drawing.Size(156, 24)
        cmbCargosConceptoAlquileresTiposComprobantes.TabIndex = 1
        '
        'lblFechaFacturaAlquileres
        '
        lblFechaFacturaAlquileres.AutoSize = True
        lblFechaFacturaAlquileres.LabelAsoc = Nothing
        lblFechaFacturaAlquileres.Location = New System.Drawing.Point(3, 30)
        lblFechaFacturaAlquileres.Name = "lblFechaFacturaAlquileres"
        lblFechaFacturaAlquileres.Size = New System.Drawing.Size(76, 13)
        lblFechaFacturaAlquileres.TabIndex = 2
        lblFechaFacturaAlquileres.Text = "Fecha Factura"
        '
        'cmbFechaFacturaAlquileres
        '
        cmbFechaFacturaAlquileres.BindearPropiedadControl = Nothing
        cmbFechaFacturaAlquileres.BindearPropiedadEntidad = Nothing
        cmbFechaFacturaAlquileres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbFechaFacturaAlquileres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        cmbFechaFacturaAlquileres.ForeColorFocus = System.Drawing.Color.Red
        cmbFechaFacturaAlquileres.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        cmbFechaFacturaAlquileres.FormattingEnabled = True
        cmbFechaFacturaAlquileres.IsPK = False
        cmbFechaFacturaAlquileres.IsRequired = False
        cmbFechaFacturaAlquileres.ItemHeight = 13
        cmbFechaFacturaAlquileres.Key = Nothing
        cmbFechaFacturaAlquileres.LabelAsoc = Nothing
        cmbFechaFacturaAlquileres.Location = New System.Drawing.Point(117, 33)
        cmbFechaFacturaAlquileres.Name = "cmbFechaFacturaAlquileres"
        cmbFechaFacturaAlquileres.Size = New System.Drawing.Size(156, 21)
        cmbFechaFacturaAlquileres.TabIndex = 3
        '
        'lblPeriodoFacturaAlquileres
        '
        lblPeriodoFacturaAlquileres.AutoSize = True
        lblPeriodoFacturaAlquileres.LabelAsoc = Nothing
        lblPeriodoFacturaAlquileres.Location = New System.Drawing.Point(3, 57)
        lblPeriodoFacturaAlquileres.Name = "lblPeriodoFacturaAlquileres"
        lblPeriodoFacturaAlquileres.Size = New System.Drawing.Size(105, 13)
        lblPeriodoFacturaAlquileres.TabIndex = 4
        lblPeriodoFacturaAlquileres.Text = "Facturar con periodo"
        '
        'cmbPeriodoFacturaAlquileres
        '
        cmbPeriodoFacturaAlquileres.BindearPropiedadControl = Nothing
        cmbPeriodoFacturaAlquileres.BindearPropiedadEntidad = Nothing
        cmbPeriodoFacturaAlquileres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbPeriodoFacturaAlquileres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        cmbPeriodoFacturaAlquileres.ForeColorFocus = System.Drawing.Color.Red
        cmbPeriodoFacturaAlquileres.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        cmbPeriodoFacturaAlquileres.FormattingEnabled = True
        cmbPeriodoFacturaAlquileres.IsPK = False
        cmbPeriodoFacturaAlquileres.IsRequired = False
        cmbPeriodoFacturaAlquileres.ItemHeight = 13
        cmbPeriodoFacturaAlquileres.Key = Nothing
        cmbPeriodoFacturaAlquileres.LabelAsoc = lblPeriodoFacturaAlquileres
        cmbPeriodoFacturaAlquileres.Location = New System.Drawing.Point(117, 60)
        cmbPeriodoFacturaAlquileres.Name = "cmbPeriodoFacturaAlquileres"
        cmbPeriodoFacturaAlquileres.Size = New System.Drawing.Size(156, 21)
        cmbPeriodoFacturaAlquileres.TabIndex = 5
        '
        'lblFormaPagoAlquileres
        '
        lblFormaPagoAlquileres.AutoSize = True
        lblFormaPagoAlquileres.LabelAsoc = Nothing
        lblFormaPagoAlquileres.Location = New System.Drawing.Point(3, 84)
        lblFormaPagoAlquileres.Name = "lblFormaPagoAlquileres"
        lblFormaPagoAlquileres.Size = New System.Drawing.Size(79, 13)
        lblFormaPagoAlquileres.TabIndex = 6
        lblFormaPagoAlquileres.Text = "Forma de Pago"
        '
        'cmbFormaPagoAlquileres
        '
        cmbFormaPagoAlquileres.BindearPropiedadControl = Nothing
        cmbFormaPagoAlquileres.BindearPropiedadEntidad = Nothing
        cmbFormaPagoAlquileres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbFormaPagoAlquileres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        cmbFormaPagoAlquileres.ForeColorFocus = System.Drawing.Color.Red
        cmbFormaPagoAlquileres.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        cmbFormaPagoAlquileres.FormattingEnabled = True
        cmbFormaPagoAlquileres.IsPK = False
        cmbFormaPagoAlquileres.IsRequired = False
        cmbFormaPagoAlquileres.ItemHeight = 13
        cmbFormaPagoAlquileres.Key = Nothing
        cmbFormaPagoAlquileres.LabelAsoc = lblFormaPagoAlquileres
        cmbFormaPagoAlquileres.Location = New System.Drawing.Point(117, 87)
        cmbFormaPagoAlquileres.Name = "cmbFormaPagoAlquileres"
        cmbFormaPagoAlquileres.Size = New System.Drawing.Size(151, 21)
        cmbFormaPagoAlquileres.TabIndex = 7
        '
        'GroupBox8
        '
        GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        GroupBox8.Controls.Add(TableLayoutPanel5)
        GroupBox8.Location = New System.Drawing.Point(579, 141)
        GroupBox8.Name = "GroupBox8"
        GroupBox8.Size = New System.Drawing.Size(284, 182)
        GroupBox8.TabIndex = 3
        GroupBox8.TabStop = False
        GroupBox8.Text = "Líquido Inversionista"
        '
        'TableLayoutPanel5
        '
        TableLayoutPanel5.ColumnCount = 2
        TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel5.Controls.Add(lblCargosConceptoLiquido, 0, 3)
        TableLayoutPanel5.Controls.Add(txtCargosConceptoLiquido, 1, 3)
        TableLayoutPanel5.Controls.Add(lblCargosConceptoLiquidoTiposComprobantes, 0, 0)
        TableLayoutPanel5.Controls.Add(cmbCargosConceptoLiquidoTiposComprobantes, 1, 0)
        TableLayoutPanel5.Controls.Add(lblFechaFacturaLiquido, 0, 1)
        TableLayoutPanel5.Controls.Add(cmbFechaFacturaLiquido, 1, 1)
        TableLayoutPanel5.Controls.Add(lblPeriodoFacturaLiquido, 0, 2)
        TableLayoutPanel5.Controls.Add(cmbPeriodoFacturaLiquido, 1, 2)
        TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel5.Location = New System.Drawing.Point(3, 16)
        TableLayoutPanel5.Name = "TableLayoutPanel5"
        TableLayoutPanel5.RowCount = 4
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TableLayoutPanel5.Size = New System.Drawing.Size(278, 163)
        TableLayoutPanel5.TabIndex = 0
        '
        'lblCargosConceptoLiquido
        '
        lblCargosConceptoLiquido.AutoSize = True
        lblCargosConceptoLiquido.LabelAsoc = Nothing
        lblCargosConceptoLiquido.Location = New System.Drawing.Point(3, 84)
        lblCargosConceptoLiquido.Name = "lblCargosConceptoLiquido"
        lblCargosConceptoLiquido.Size = New System.Drawing.Size(53, 13)
        lblCargosConceptoLiquido.TabIndex = 6
        lblCargosConceptoLiquido.Text = "Concepto"
        '
        'txtCargosConceptoLiquido
        '
        txtCargosConceptoLiquido.BindearPropiedadControl = Nothing
        txtCargosConceptoLiquido.BindearPropiedadEntidad = Nothing
        txtCargosConceptoLiquido.ForeColorFocus = System.Drawing.Color.Red
        txtCargosConceptoLiquido.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        txtCargosConceptoLiquido.Formato = ""
        txtCargosConceptoLiquido.IsDecimal = False
        txtCargosConceptoLiquido.IsNumber = False
        txtCargosConceptoLiquido.IsPK = False
        txtCargosConceptoLiquido.IsRequired = False
        txtCargosConceptoLiquido.Key = ""
        txtCargosConceptoLiquido.LabelAsoc = lblCargosConceptoLiquido
        txtCargosConceptoLiquido.Location = New System.Drawing.Point(117, 87)
        txtCargosConceptoLiquido.MaxLength = 6
        txtCargosConceptoLiquido.Name = "txtCargosConceptoLiquido"
        txtCargosConceptoLiquido.Size = New System.Drawing.Size(100, 20)
        txtCargosConceptoLiquido.TabIndex = 7
        txtCargosConceptoLiquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCargosConceptoLiquidoTiposComprobantes
        '
        lblCargosConceptoLiquidoTiposComprobantes.AutoSize = True
        lblCargosConceptoLiquidoTiposComprobantes.LabelAsoc = Nothing
        lblCargosConceptoLiquidoTiposComprobantes.Location = New System.Drawing.Point(3, 0)
        lblCargosConceptoLiquidoTiposComprobantes.Name = "lblCargosConceptoLiquidoTiposComprobantes"
        lblCargosConceptoLiquidoTiposComprobantes.Size = New System.Drawing.Size(108, 13)
        lblCargosConceptoLiquidoTiposComprobantes.TabIndex = 0
        lblCargosConceptoLiquidoTiposComprobantes.Text = "Tipo de comprobante"
        '
        'cmbCargosConceptoLiquidoTiposComprobantes
        '
        cmbCargosConceptoLiquidoTiposComprobantes.BindearPropiedadControl = Nothing
        cmbCargosConceptoLiquidoTiposComprobantes.BindearPropiedadEntidad = Nothing
        cmbCargosConceptoLiquidoTiposComprobantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbCargosConceptoLiquidoTiposComprobantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbCargosConceptoLiquidoTiposComprobantes.ForeColorFocus = System.Drawing.Color.Red
        cmbCargosConceptoLiquidoTiposComprobantes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        cmbCargosConceptoLiquidoTiposComprobantes.FormattingEnabled = True
        cmbCargosConceptoLiquidoTiposComprobantes.IsPK = False
        cmbCargosConceptoLiquidoTiposComprobantes.IsRequired = False
        cmbCargosConceptoLiquidoTiposComprobantes.Key = Nothing
        cmbCargosConceptoLiquidoTiposComprobantes.LabelAsoc = lblCargosConceptoLiquidoTiposComprobantes
        cmbCargosConceptoLiquidoTiposComprobantes.Location = New System.Drawing.Point(117, 3)
        cmbCargosConceptoLiquidoTiposComprobantes.Name = "cmbCargosConceptoLiquidoTiposComprobantes"
        cmbCargosConceptoLiquidoTiposComprobantes.Size = New System.Drawing.Size(158, 24)
        cmbCargosConceptoLiquidoTiposComprobantes.TabIndex = 1
        '
        'lblFechaFacturaLiquido
        '
        lblFechaFacturaLiquido.AutoSize = True
        lblFechaFacturaLiquido.LabelAsoc = Nothing
        lblFechaFacturaLiquido.Location = New System.Drawing.Point(3, 30)
        lblFechaFacturaLiquido.Name = "lblFechaFacturaLiquido"
        lblFechaFacturaLiquido.Size = New System.Drawing.Size(76, 13)
        lblFechaFacturaLiquido.TabIndex = 2
        lblFechaFacturaLiquido.Text = "Fecha Factura"
        '
        'cmbFechaFacturaLiquido
        '
        cmbFechaFacturaLiquido.BindearPropiedadControl = Nothing
        cmbFechaFacturaLiquido.BindearPropiedadEntidad = Nothing
        cmbFechaFacturaLiquido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbFechaFacturaLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        cmbFechaFacturaLiquido.ForeColorFocus = System.Drawing.Color.Red
        cmbFechaFacturaLiquido.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        cmbFechaFacturaLiquido.FormattingEnabled = True
        cmbFechaFacturaLiquido.IsPK = False
        cmbFechaFacturaLiquido.IsRequired = False
        cmbFechaFacturaLiquido.ItemHeight = 13
        cmbFechaFacturaLiquido.Key = Nothing
        cmbFechaFacturaLiquido.LabelAsoc = lblFechaFacturaLiquido
        cmbFechaFacturaLiquido.Location = New System.Drawing.Point(117, 33)
    End Sub

#End Region

End Class
