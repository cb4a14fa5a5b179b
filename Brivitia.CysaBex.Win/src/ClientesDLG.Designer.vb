<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientesDLG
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chbActivo = New Brivitia.Controles.CheckBox()
        Me.bscNombreCliente = New Brivitia.Controles.Buscador2()
        Me.lblCodigoCliente = New Brivitia.Controles.Label()
        Me.bscCodigoCliente = New Brivitia.Controles.Buscador2()
        Me.chbPagaExpensas = New System.Windows.Forms.CheckBox()
        Me.chbPagaAlquiler = New System.Windows.Forms.CheckBox()
        Me.lblCategoria = New Brivitia.Controles.Label()
        Me.txtCategoriaCliente = New Brivitia.Controles.TextBox()
        Me.lblDireccion = New Brivitia.Controles.Label()
        Me.chbResponsableCargos = New Brivitia.Controles.CheckBox()
        Me.bscNroDoc = New Brivitia.Controles.Buscador()
        Me.lblNroDoc = New Brivitia.Controles.Label()
        Me.cmbTipoDocumento = New Brivitia.Controles.ComboBox()
        Me.lblTipoDoc = New Brivitia.Controles.Label()
        Me.txtDireccion = New Brivitia.Controles.TextBox()
        Me.lblTipo = New Brivitia.Controles.Label()
        Me.cmbTipo = New Brivitia.Controles.ComboBox()
        Me.pcbFotoCliente = New System.Windows.Forms.PictureBox()
        Me.lblNombreCliente = New Brivitia.Controles.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.lblObservacion = New Brivitia.Controles.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pcbFotoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtObservacion)
        Me.GroupBox1.Controls.Add(Me.lblObservacion)
        Me.GroupBox1.Controls.Add(Me.chbActivo)
        Me.GroupBox1.Controls.Add(Me.bscNombreCliente)
        Me.GroupBox1.Controls.Add(Me.bscCodigoCliente)
        Me.GroupBox1.Controls.Add(Me.chbPagaExpensas)
        Me.GroupBox1.Controls.Add(Me.chbPagaAlquiler)
        Me.GroupBox1.Controls.Add(Me.lblCategoria)
        Me.GroupBox1.Controls.Add(Me.txtCategoriaCliente)
        Me.GroupBox1.Controls.Add(Me.chbResponsableCargos)
        Me.GroupBox1.Controls.Add(Me.bscNroDoc)
        Me.GroupBox1.Controls.Add(Me.cmbTipoDocumento)
        Me.GroupBox1.Controls.Add(Me.lblTipoDoc)
        Me.GroupBox1.Controls.Add(Me.lblNroDoc)
        Me.GroupBox1.Controls.Add(Me.txtDireccion)
        Me.GroupBox1.Controls.Add(Me.lblDireccion)
        Me.GroupBox1.Controls.Add(Me.lblTipo)
        Me.GroupBox1.Controls.Add(Me.cmbTipo)
        Me.GroupBox1.Controls.Add(Me.pcbFotoCliente)
        Me.GroupBox1.Controls.Add(Me.lblNombreCliente)
        Me.GroupBox1.Controls.Add(Me.lblCodigoCliente)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(626, 257)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cliente"
        '
        'chbActivo
        '
        Me.chbActivo.AutoSize = True
        Me.chbActivo.BindearPropiedadControl = "Checked"
        Me.chbActivo.BindearPropiedadEntidad = "Activo"
        Me.chbActivo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbActivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbActivo.IsPK = False
        Me.chbActivo.IsRequired = False
        Me.chbActivo.Key = Nothing
        Me.chbActivo.LabelAsoc = Nothing
        Me.chbActivo.Location = New System.Drawing.Point(387, 184)
        Me.chbActivo.Name = "chbActivo"
        Me.chbActivo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbActivo.Size = New System.Drawing.Size(57, 19)
        Me.chbActivo.TabIndex = 25
        Me.chbActivo.Text = "Activo"
        Me.chbActivo.UseVisualStyleBackColor = True
        '
        'bscNombreCliente
        '
        Me.bscNombreCliente.ActivarFiltroEnGrilla = True
        Me.bscNombreCliente.BindearPropiedadControl = Nothing
        Me.bscNombreCliente.BindearPropiedadEntidad = Nothing
        Me.bscNombreCliente.ConfigBuscador = Nothing
        Me.bscNombreCliente.Datos = Nothing
        Me.bscNombreCliente.FilaDevuelta = Nothing
        Me.bscNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscNombreCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreCliente.IsDecimal = False
        Me.bscNombreCliente.IsNumber = False
        Me.bscNombreCliente.IsPK = False
        Me.bscNombreCliente.IsRequired = False
        Me.bscNombreCliente.Key = ""
        Me.bscNombreCliente.LabelAsoc = Me.lblCodigoCliente
        Me.bscNombreCliente.Location = New System.Drawing.Point(148, 41)
        Me.bscNombreCliente.MaxLengh = "32767"
        Me.bscNombreCliente.Name = "bscNombreCliente"
        Me.bscNombreCliente.Permitido = True
        Me.bscNombreCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscNombreCliente.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscNombreCliente.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscNombreCliente.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscNombreCliente.Selecciono = False
        Me.bscNombreCliente.Size = New System.Drawing.Size(272, 25)
        Me.bscNombreCliente.TabIndex = 24
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.AutoSize = True
        Me.lblCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblCodigoCliente.LabelAsoc = Nothing
        Me.lblCodigoCliente.Location = New System.Drawing.Point(6, 21)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(52, 17)
        Me.lblCodigoCliente.TabIndex = 0
        Me.lblCodigoCliente.Text = "Código"
        '
        'bscCodigoCliente
        '
        Me.bscCodigoCliente.ActivarFiltroEnGrilla = True
        Me.bscCodigoCliente.BindearPropiedadControl = "Text"
        Me.bscCodigoCliente.BindearPropiedadEntidad = "Cliente.CodigoCliente"
        Me.bscCodigoCliente.ConfigBuscador = Nothing
        Me.bscCodigoCliente.Datos = Nothing
        Me.bscCodigoCliente.FilaDevuelta = Nothing
        Me.bscCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscCodigoCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoCliente.IsDecimal = False
        Me.bscCodigoCliente.IsNumber = False
        Me.bscCodigoCliente.IsPK = False
        Me.bscCodigoCliente.IsRequired = False
        Me.bscCodigoCliente.Key = ""
        Me.bscCodigoCliente.LabelAsoc = Me.lblCodigoCliente
        Me.bscCodigoCliente.Location = New System.Drawing.Point(8, 41)
        Me.bscCodigoCliente.MaxLengh = "32767"
        Me.bscCodigoCliente.Name = "bscCodigoCliente"
        Me.bscCodigoCliente.Permitido = True
        Me.bscCodigoCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscCodigoCliente.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscCodigoCliente.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscCodigoCliente.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscCodigoCliente.Selecciono = False
        Me.bscCodigoCliente.Size = New System.Drawing.Size(134, 25)
        Me.bscCodigoCliente.TabIndex = 11
        '
        'chbPagaExpensas
        '
        Me.chbPagaExpensas.AutoSize = True
        Me.chbPagaExpensas.Enabled = False
        Me.chbPagaExpensas.Location = New System.Drawing.Point(332, 110)
        Me.chbPagaExpensas.Name = "chbPagaExpensas"
        Me.chbPagaExpensas.Size = New System.Drawing.Size(112, 19)
        Me.chbPagaExpensas.TabIndex = 23
        Me.chbPagaExpensas.TabStop = False
        Me.chbPagaExpensas.Text = "Paga Expensas"
        Me.chbPagaExpensas.UseVisualStyleBackColor = True
        '
        'chbPagaAlquiler
        '
        Me.chbPagaAlquiler.AutoSize = True
        Me.chbPagaAlquiler.Enabled = False
        Me.chbPagaAlquiler.Location = New System.Drawing.Point(332, 87)
        Me.chbPagaAlquiler.Name = "chbPagaAlquiler"
        Me.chbPagaAlquiler.Size = New System.Drawing.Size(99, 19)
        Me.chbPagaAlquiler.TabIndex = 23
        Me.chbPagaAlquiler.TabStop = False
        Me.chbPagaAlquiler.Text = "Paga Alquiler"
        Me.chbPagaAlquiler.UseVisualStyleBackColor = True
        '
        'lblCategoria
        '
        Me.lblCategoria.AutoSize = True
        Me.lblCategoria.LabelAsoc = Nothing
        Me.lblCategoria.Location = New System.Drawing.Point(235, 69)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(60, 15)
        Me.lblCategoria.TabIndex = 22
        Me.lblCategoria.Text = "Categoría"
        '
        'txtCategoriaCliente
        '
        Me.txtCategoriaCliente.BindearPropiedadControl = "Text"
        Me.txtCategoriaCliente.BindearPropiedadEntidad = ""
        Me.txtCategoriaCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCategoriaCliente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCategoriaCliente.Formato = ""
        Me.txtCategoriaCliente.IsDecimal = False
        Me.txtCategoriaCliente.IsNumber = False
        Me.txtCategoriaCliente.IsPK = False
        Me.txtCategoriaCliente.IsRequired = False
        Me.txtCategoriaCliente.Key = ""
        Me.txtCategoriaCliente.LabelAsoc = Me.lblDireccion
        Me.txtCategoriaCliente.Location = New System.Drawing.Point(238, 87)
        Me.txtCategoriaCliente.MaxLength = 100
        Me.txtCategoriaCliente.Name = "txtCategoriaCliente"
        Me.txtCategoriaCliente.ReadOnly = True
        Me.txtCategoriaCliente.Size = New System.Drawing.Size(88, 21)
        Me.txtCategoriaCliente.TabIndex = 21
        Me.txtCategoriaCliente.TabStop = False
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDireccion.LabelAsoc = Nothing
        Me.lblDireccion.Location = New System.Drawing.Point(6, 120)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(59, 15)
        Me.lblDireccion.TabIndex = 8
        Me.lblDireccion.Text = "Direccion"
        '
        'chbResponsableCargos
        '
        Me.chbResponsableCargos.AutoSize = True
        Me.chbResponsableCargos.BindearPropiedadControl = "Checked"
        Me.chbResponsableCargos.BindearPropiedadEntidad = "ResponsableCargos"
        Me.chbResponsableCargos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbResponsableCargos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbResponsableCargos.IsPK = False
        Me.chbResponsableCargos.IsRequired = False
        Me.chbResponsableCargos.Key = Nothing
        Me.chbResponsableCargos.LabelAsoc = Nothing
        Me.chbResponsableCargos.Location = New System.Drawing.Point(216, 184)
        Me.chbResponsableCargos.Name = "chbResponsableCargos"
        Me.chbResponsableCargos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbResponsableCargos.Size = New System.Drawing.Size(141, 19)
        Me.chbResponsableCargos.TabIndex = 20
        Me.chbResponsableCargos.Text = "Responsable Cargos"
        Me.chbResponsableCargos.UseVisualStyleBackColor = True
        '
        'bscNroDoc
        '
        Me.bscNroDoc.AyudaAncho = 608
        Me.bscNroDoc.BindearPropiedadControl = Nothing
        Me.bscNroDoc.BindearPropiedadEntidad = Nothing
        Me.bscNroDoc.ColumnasAlineacion = Nothing
        Me.bscNroDoc.ColumnasAncho = Nothing
        Me.bscNroDoc.ColumnasFormato = Nothing
        Me.bscNroDoc.ColumnasOcultas = Nothing
        Me.bscNroDoc.ColumnasTitulos = Nothing
        Me.bscNroDoc.Datos = Nothing
        Me.bscNroDoc.FilaDevuelta = Nothing
        Me.bscNroDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNroDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDoc.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDoc.IsDecimal = False
        Me.bscNroDoc.IsNumber = False
        Me.bscNroDoc.IsPK = False
        Me.bscNroDoc.IsRequired = False
        Me.bscNroDoc.Key = ""
        Me.bscNroDoc.LabelAsoc = Me.lblNroDoc
        Me.bscNroDoc.Location = New System.Drawing.Point(99, 87)
        Me.bscNroDoc.MaxLengh = "32767"
        Me.bscNroDoc.Name = "bscNroDoc"
        Me.bscNroDoc.Permitido = True
        Me.bscNroDoc.Selecciono = False
        Me.bscNroDoc.Size = New System.Drawing.Size(133, 23)
        Me.bscNroDoc.TabIndex = 7
        Me.bscNroDoc.Titulo = Nothing
        '
        'lblNroDoc
        '
        Me.lblNroDoc.AutoSize = True
        Me.lblNroDoc.LabelAsoc = Nothing
        Me.lblNroDoc.Location = New System.Drawing.Point(96, 69)
        Me.lblNroDoc.Name = "lblNroDoc"
        Me.lblNroDoc.Size = New System.Drawing.Size(97, 15)
        Me.lblNroDoc.TabIndex = 6
        Me.lblNroDoc.Text = "Nro. Documento"
        '
        'cmbTipoDocumento
        '
        Me.cmbTipoDocumento.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocumento.BindearPropiedadEntidad = ""
        Me.cmbTipoDocumento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocumento.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocumento.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocumento.FormattingEnabled = True
        Me.cmbTipoDocumento.IsPK = False
        Me.cmbTipoDocumento.IsRequired = False
        Me.cmbTipoDocumento.Key = Nothing
        Me.cmbTipoDocumento.LabelAsoc = Me.lblTipoDoc
        Me.cmbTipoDocumento.Location = New System.Drawing.Point(9, 87)
        Me.cmbTipoDocumento.Name = "cmbTipoDocumento"
        Me.cmbTipoDocumento.Size = New System.Drawing.Size(73, 23)
        Me.cmbTipoDocumento.TabIndex = 5
        '
        'lblTipoDoc
        '
        Me.lblTipoDoc.AutoSize = True
        Me.lblTipoDoc.LabelAsoc = Nothing
        Me.lblTipoDoc.Location = New System.Drawing.Point(5, 69)
        Me.lblTipoDoc.Name = "lblTipoDoc"
        Me.lblTipoDoc.Size = New System.Drawing.Size(59, 15)
        Me.lblTipoDoc.TabIndex = 4
        Me.lblTipoDoc.Text = "Tipo Doc."
        '
        'txtDireccion
        '
        Me.txtDireccion.BindearPropiedadControl = "Text"
        Me.txtDireccion.BindearPropiedadEntidad = ""
        Me.txtDireccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDireccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDireccion.Formato = ""
        Me.txtDireccion.IsDecimal = False
        Me.txtDireccion.IsNumber = False
        Me.txtDireccion.IsPK = False
        Me.txtDireccion.IsRequired = False
        Me.txtDireccion.Key = ""
        Me.txtDireccion.LabelAsoc = Me.lblDireccion
        Me.txtDireccion.Location = New System.Drawing.Point(9, 138)
        Me.txtDireccion.MaxLength = 100
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(411, 21)
        Me.txtDireccion.TabIndex = 9
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblTipo.LabelAsoc = Nothing
        Me.lblTipo.Location = New System.Drawing.Point(10, 162)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(31, 15)
        Me.lblTipo.TabIndex = 10
        Me.lblTipo.Text = "Tipo"
        '
        'cmbTipo
        '
        Me.cmbTipo.BindearPropiedadControl = Nothing
        Me.cmbTipo.BindearPropiedadEntidad = Nothing
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.IsPK = False
        Me.cmbTipo.IsRequired = False
        Me.cmbTipo.Key = Nothing
        Me.cmbTipo.LabelAsoc = Me.lblTipo
        Me.cmbTipo.Location = New System.Drawing.Point(13, 180)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(150, 23)
        Me.cmbTipo.TabIndex = 11
        '
        'pcbFotoCliente
        '
        Me.pcbFotoCliente.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFotoCliente.Location = New System.Drawing.Point(450, 21)
        Me.pcbFotoCliente.Name = "pcbFotoCliente"
        Me.pcbFotoCliente.Size = New System.Drawing.Size(170, 134)
        Me.pcbFotoCliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFotoCliente.TabIndex = 11
        Me.pcbFotoCliente.TabStop = False
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.AutoSize = True
        Me.lblNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblNombreCliente.LabelAsoc = Nothing
        Me.lblNombreCliente.Location = New System.Drawing.Point(145, 21)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(58, 17)
        Me.lblNombreCliente.TabIndex = 2
        Me.lblNombreCliente.Text = "Nombre"
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Image = My.Resources.Resources.ok_321
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(455, 275)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(90, 35)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "&Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Image = My.Resources.Resources.close_b_321
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(548, 275)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(90, 35)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = ""
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Me.lblObservacion
        Me.txtObservacion.Location = New System.Drawing.Point(13, 224)
        Me.txtObservacion.MaxLength = 100
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(411, 21)
        Me.txtObservacion.TabIndex = 27
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblObservacion.LabelAsoc = Nothing
        Me.lblObservacion.Location = New System.Drawing.Point(10, 206)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(75, 15)
        Me.lblObservacion.TabIndex = 26
        Me.lblObservacion.Text = "Observación"
        '
        'ClientesDLG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(645, 322)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClientesDLG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleccion de Cliente"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pcbFotoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#Region "Controles Designer"

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bscNroDoc As Controles.Buscador
    Friend WithEvents lblNroDoc As Controles.Label
    Friend WithEvents cmbTipoDocumento As Controles.ComboBox
    Friend WithEvents lblTipoDoc As Controles.Label
    Friend WithEvents txtDireccion As Controles.TextBox
    Friend WithEvents lblDireccion As Controles.Label
    Friend WithEvents lblTipo As Controles.Label
    Friend WithEvents cmbTipo As Controles.ComboBox
    Friend WithEvents pcbFotoCliente As System.Windows.Forms.PictureBox
    Friend WithEvents lblNombreCliente As Controles.Label
    Friend WithEvents lblCodigoCliente As Controles.Label
    Protected WithEvents btnAceptar As System.Windows.Forms.Button
    Protected WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents chbResponsableCargos As Controles.CheckBox
    Friend WithEvents lblCategoria As Controles.Label
    Friend WithEvents txtCategoriaCliente As Controles.TextBox
    Friend WithEvents chbPagaExpensas As System.Windows.Forms.CheckBox
    Friend WithEvents chbPagaAlquiler As System.Windows.Forms.CheckBox
    Friend WithEvents bscNombreCliente As Controles.Buscador2
    Friend WithEvents bscCodigoCliente As Controles.Buscador2
    Friend WithEvents chbActivo As Controles.CheckBox
    Friend WithEvents txtObservacion As Controles.TextBox
    Friend WithEvents lblObservacion As Controles.Label

#End Region

End Class
