<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmbarcacionDLG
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
        Me.txtSituacion = New Brivitia.Controles.TextBox()
        Me.lblSituacion = New Brivitia.Controles.Label()
        Me.txtEstado = New Brivitia.Controles.TextBox()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.chbResponsableCargos = New Brivitia.Controles.CheckBox()
        Me.lblTipo = New Brivitia.Controles.Label()
        Me.bscMatriculaEmbarcacion = New Brivitia.Controles.Buscador()
        Me.lblMatricula = New Brivitia.Controles.Label()
        Me.pcbFoto = New System.Windows.Forms.PictureBox()
        Me.bscNombreEmbarcacion = New Brivitia.Controles.Buscador2()
        Me.lblNombreEmbarcacion = New Brivitia.Controles.Label()
        Me.bscCodigoEmbarcacion = New Brivitia.Controles.Buscador2()
        Me.lblCodigoEmbarcacion = New Brivitia.Controles.Label()
        Me.cmbTipo = New Brivitia.Controles.ComboBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.lblObservacion = New Brivitia.Controles.Label()
        Me.chbActivo = New Brivitia.Controles.CheckBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtObservacion)
        Me.GroupBox1.Controls.Add(Me.lblObservacion)
        Me.GroupBox1.Controls.Add(Me.chbActivo)
        Me.GroupBox1.Controls.Add(Me.txtSituacion)
        Me.GroupBox1.Controls.Add(Me.txtEstado)
        Me.GroupBox1.Controls.Add(Me.lblSituacion)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.chbResponsableCargos)
        Me.GroupBox1.Controls.Add(Me.lblTipo)
        Me.GroupBox1.Controls.Add(Me.bscMatriculaEmbarcacion)
        Me.GroupBox1.Controls.Add(Me.lblMatricula)
        Me.GroupBox1.Controls.Add(Me.pcbFoto)
        Me.GroupBox1.Controls.Add(Me.bscNombreEmbarcacion)
        Me.GroupBox1.Controls.Add(Me.bscCodigoEmbarcacion)
        Me.GroupBox1.Controls.Add(Me.lblNombreEmbarcacion)
        Me.GroupBox1.Controls.Add(Me.lblCodigoEmbarcacion)
        Me.GroupBox1.Controls.Add(Me.cmbTipo)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(626, 257)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Embarcacion"
        '
        'txtSituacion
        '
        Me.txtSituacion.BindearPropiedadControl = "Text"
        Me.txtSituacion.BindearPropiedadEntidad = "Situacion"
        Me.txtSituacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSituacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSituacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSituacion.Formato = ""
        Me.txtSituacion.IsDecimal = False
        Me.txtSituacion.IsNumber = False
        Me.txtSituacion.IsPK = False
        Me.txtSituacion.IsRequired = True
        Me.txtSituacion.Key = ""
        Me.txtSituacion.LabelAsoc = Me.lblSituacion
        Me.txtSituacion.Location = New System.Drawing.Point(80, 126)
        Me.txtSituacion.MaxLength = 10
        Me.txtSituacion.Name = "txtSituacion"
        Me.txtSituacion.ReadOnly = True
        Me.txtSituacion.Size = New System.Drawing.Size(131, 22)
        Me.txtSituacion.TabIndex = 64
        Me.txtSituacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSituacion
        '
        Me.lblSituacion.AutoSize = True
        Me.lblSituacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSituacion.LabelAsoc = Nothing
        Me.lblSituacion.Location = New System.Drawing.Point(6, 129)
        Me.lblSituacion.Name = "lblSituacion"
        Me.lblSituacion.Size = New System.Drawing.Size(63, 16)
        Me.lblSituacion.TabIndex = 63
        Me.lblSituacion.Text = "Situación"
        '
        'txtEstado
        '
        Me.txtEstado.BindearPropiedadControl = "Text"
        Me.txtEstado.BindearPropiedadEntidad = "Estado"
        Me.txtEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtEstado.Formato = ""
        Me.txtEstado.IsDecimal = False
        Me.txtEstado.IsNumber = False
        Me.txtEstado.IsPK = False
        Me.txtEstado.IsRequired = True
        Me.txtEstado.Key = ""
        Me.txtEstado.LabelAsoc = Me.lblEstado
        Me.txtEstado.Location = New System.Drawing.Point(296, 126)
        Me.txtEstado.MaxLength = 10
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(128, 22)
        Me.txtEstado.TabIndex = 66
        Me.txtEstado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.LabelAsoc = Nothing
        Me.lblEstado.Location = New System.Drawing.Point(241, 129)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(51, 16)
        Me.lblEstado.TabIndex = 65
        Me.lblEstado.Text = "Estado"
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
        Me.chbResponsableCargos.TabIndex = 8
        Me.chbResponsableCargos.Text = "Responsable Cargos"
        Me.chbResponsableCargos.UseVisualStyleBackColor = True
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.LabelAsoc = Nothing
        Me.lblTipo.Location = New System.Drawing.Point(6, 162)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(31, 15)
        Me.lblTipo.TabIndex = 6
        Me.lblTipo.Text = "Tipo"
        '
        'bscMatriculaEmbarcacion
        '
        Me.bscMatriculaEmbarcacion.AyudaAncho = 608
        Me.bscMatriculaEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscMatriculaEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasAncho = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasFormato = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasOcultas = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasTitulos = Nothing
        Me.bscMatriculaEmbarcacion.Datos = Nothing
        Me.bscMatriculaEmbarcacion.FilaDevuelta = Nothing
        Me.bscMatriculaEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscMatriculaEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscMatriculaEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscMatriculaEmbarcacion.IsDecimal = False
        Me.bscMatriculaEmbarcacion.IsNumber = False
        Me.bscMatriculaEmbarcacion.IsPK = False
        Me.bscMatriculaEmbarcacion.IsRequired = False
        Me.bscMatriculaEmbarcacion.Key = ""
        Me.bscMatriculaEmbarcacion.LabelAsoc = Me.lblMatricula
        Me.bscMatriculaEmbarcacion.Location = New System.Drawing.Point(99, 87)
        Me.bscMatriculaEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscMatriculaEmbarcacion.MaxLengh = "32767"
        Me.bscMatriculaEmbarcacion.Name = "bscMatriculaEmbarcacion"
        Me.bscMatriculaEmbarcacion.Permitido = True
        Me.bscMatriculaEmbarcacion.Selecciono = False
        Me.bscMatriculaEmbarcacion.Size = New System.Drawing.Size(190, 23)
        Me.bscMatriculaEmbarcacion.TabIndex = 5
        Me.bscMatriculaEmbarcacion.Titulo = Nothing
        '
        'lblMatricula
        '
        Me.lblMatricula.AutoSize = True
        Me.lblMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblMatricula.LabelAsoc = Nothing
        Me.lblMatricula.Location = New System.Drawing.Point(6, 90)
        Me.lblMatricula.Name = "lblMatricula"
        Me.lblMatricula.Size = New System.Drawing.Size(65, 17)
        Me.lblMatricula.TabIndex = 4
        Me.lblMatricula.Text = "Matricula"
        '
        'pcbFoto
        '
        Me.pcbFoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFoto.Location = New System.Drawing.Point(450, 21)
        Me.pcbFoto.Name = "pcbFoto"
        Me.pcbFoto.Size = New System.Drawing.Size(170, 134)
        Me.pcbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFoto.TabIndex = 18
        Me.pcbFoto.TabStop = False
        '
        'bscNombreEmbarcacion
        '
        Me.bscNombreEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscNombreEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscNombreEmbarcacion.Datos = Nothing
        Me.bscNombreEmbarcacion.FilaDevuelta = Nothing
        Me.bscNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreEmbarcacion.IsDecimal = False
        Me.bscNombreEmbarcacion.IsNumber = False
        Me.bscNombreEmbarcacion.IsPK = False
        Me.bscNombreEmbarcacion.IsRequired = False
        Me.bscNombreEmbarcacion.Key = ""
        Me.bscNombreEmbarcacion.LabelAsoc = Me.lblNombreEmbarcacion
        Me.bscNombreEmbarcacion.Location = New System.Drawing.Point(148, 41)
        Me.bscNombreEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreEmbarcacion.MaxLengh = "32767"
        Me.bscNombreEmbarcacion.Name = "bscNombreEmbarcacion"
        Me.bscNombreEmbarcacion.Permitido = True
        Me.bscNombreEmbarcacion.Selecciono = False
        Me.bscNombreEmbarcacion.Size = New System.Drawing.Size(272, 25)
        Me.bscNombreEmbarcacion.TabIndex = 3
        '
        'lblNombreEmbarcacion
        '
        Me.lblNombreEmbarcacion.AutoSize = True
        Me.lblNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblNombreEmbarcacion.LabelAsoc = Nothing
        Me.lblNombreEmbarcacion.Location = New System.Drawing.Point(145, 21)
        Me.lblNombreEmbarcacion.Name = "lblNombreEmbarcacion"
        Me.lblNombreEmbarcacion.Size = New System.Drawing.Size(58, 17)
        Me.lblNombreEmbarcacion.TabIndex = 2
        Me.lblNombreEmbarcacion.Text = "Nombre"
        '
        'bscCodigoEmbarcacion
        '
        Me.bscCodigoEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscCodigoEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscCodigoEmbarcacion.Datos = Nothing
        Me.bscCodigoEmbarcacion.FilaDevuelta = Nothing
        Me.bscCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscCodigoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoEmbarcacion.IsDecimal = False
        Me.bscCodigoEmbarcacion.IsNumber = False
        Me.bscCodigoEmbarcacion.IsPK = False
        Me.bscCodigoEmbarcacion.IsRequired = False
        Me.bscCodigoEmbarcacion.Key = ""
        Me.bscCodigoEmbarcacion.LabelAsoc = Me.lblCodigoEmbarcacion
        Me.bscCodigoEmbarcacion.Location = New System.Drawing.Point(8, 41)
        Me.bscCodigoEmbarcacion.MaxLengh = "32767"
        Me.bscCodigoEmbarcacion.Name = "bscCodigoEmbarcacion"
        Me.bscCodigoEmbarcacion.Permitido = True
        Me.bscCodigoEmbarcacion.Selecciono = False
        Me.bscCodigoEmbarcacion.Size = New System.Drawing.Size(134, 25)
        Me.bscCodigoEmbarcacion.TabIndex = 1
        '
        'lblCodigoEmbarcacion
        '
        Me.lblCodigoEmbarcacion.AutoSize = True
        Me.lblCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblCodigoEmbarcacion.LabelAsoc = Nothing
        Me.lblCodigoEmbarcacion.Location = New System.Drawing.Point(6, 21)
        Me.lblCodigoEmbarcacion.Name = "lblCodigoEmbarcacion"
        Me.lblCodigoEmbarcacion.Size = New System.Drawing.Size(52, 17)
        Me.lblCodigoEmbarcacion.TabIndex = 0
        Me.lblCodigoEmbarcacion.Text = "Código"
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
        Me.cmbTipo.Location = New System.Drawing.Point(9, 180)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(150, 23)
        Me.cmbTipo.TabIndex = 7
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
        Me.txtObservacion.Location = New System.Drawing.Point(9, 224)
        Me.txtObservacion.MaxLength = 100
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(411, 21)
        Me.txtObservacion.TabIndex = 69
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblObservacion.LabelAsoc = Nothing
        Me.lblObservacion.Location = New System.Drawing.Point(6, 206)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(75, 15)
        Me.lblObservacion.TabIndex = 68
        Me.lblObservacion.Text = "Observación"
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
        Me.chbActivo.Location = New System.Drawing.Point(383, 184)
        Me.chbActivo.Name = "chbActivo"
        Me.chbActivo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbActivo.Size = New System.Drawing.Size(57, 19)
        Me.chbActivo.TabIndex = 67
        Me.chbActivo.Text = "Activo"
        Me.chbActivo.UseVisualStyleBackColor = True
        '
        'EmbarcacionDLG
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
        Me.Name = "EmbarcacionDLG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleccion de Embarcacion"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTipo As Brivitia.Controles.ComboBox
    Protected WithEvents btnAceptar As System.Windows.Forms.Button
    Protected WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents bscMatriculaEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents lblMatricula As Brivitia.Controles.Label
    Friend WithEvents pcbFoto As System.Windows.Forms.PictureBox
    Friend WithEvents bscNombreEmbarcacion As Brivitia.Controles.Buscador2
    Friend WithEvents lblNombreEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents bscCodigoEmbarcacion As Brivitia.Controles.Buscador2
    Friend WithEvents lblCodigoEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents lblTipo As Brivitia.Controles.Label
    Friend WithEvents chbResponsableCargos As Brivitia.Controles.CheckBox
    Friend WithEvents txtSituacion As Brivitia.Controles.TextBox
    Friend WithEvents lblSituacion As Brivitia.Controles.Label
    Friend WithEvents txtEstado As Brivitia.Controles.TextBox
    Friend WithEvents lblEstado As Brivitia.Controles.Label
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents lblObservacion As Brivitia.Controles.Label
    Friend WithEvents chbActivo As Brivitia.Controles.CheckBox
End Class
