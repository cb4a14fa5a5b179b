<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MotoresDLG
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
        Me.grbDatosPersonales = New System.Windows.Forms.GroupBox()
        Me.lnkModeloMotor = New Brivitia.Controles.LinkLabel()
        Me.cmbModelosMotores = New Brivitia.Controles.ComboBox()
        Me.lblMarcaMotor = New Brivitia.Controles.Label()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.txtAnio = New Brivitia.Controles.TextBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.lnkMarcaMotor = New Brivitia.Controles.LinkLabel()
        Me.txtNumeroSerieMotor = New Brivitia.Controles.TextBox()
        Me.lblNumeroSerieMotor = New Brivitia.Controles.Label()
        Me.lblTipoMotor = New Brivitia.Controles.Label()
        Me.lblPotenciaMotor = New Brivitia.Controles.Label()
        Me.txtPotenciaMotor = New Brivitia.Controles.TextBox()
        Me.cmbTipoMotor = New Brivitia.Controles.ComboBox()
        Me.cmbMarcasMotores = New Brivitia.Controles.ComboBox()
        Me.lblTipoCombustible = New Brivitia.Controles.Label()
        Me.cmbTipoCombustible = New Brivitia.Controles.ComboBox()
        Me.grbDatosPersonales.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDatosPersonales
        '
        Me.grbDatosPersonales.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbDatosPersonales.Controls.Add(Me.lblTipoCombustible)
        Me.grbDatosPersonales.Controls.Add(Me.cmbTipoCombustible)
        Me.grbDatosPersonales.Controls.Add(Me.lnkModeloMotor)
        Me.grbDatosPersonales.Controls.Add(Me.cmbModelosMotores)
        Me.grbDatosPersonales.Controls.Add(Me.Label1)
        Me.grbDatosPersonales.Controls.Add(Me.txtAnio)
        Me.grbDatosPersonales.Controls.Add(Me.btnAceptar)
        Me.grbDatosPersonales.Controls.Add(Me.btnCancelar)
        Me.grbDatosPersonales.Controls.Add(Me.lnkMarcaMotor)
        Me.grbDatosPersonales.Controls.Add(Me.txtNumeroSerieMotor)
        Me.grbDatosPersonales.Controls.Add(Me.lblTipoMotor)
        Me.grbDatosPersonales.Controls.Add(Me.lblNumeroSerieMotor)
        Me.grbDatosPersonales.Controls.Add(Me.lblPotenciaMotor)
        Me.grbDatosPersonales.Controls.Add(Me.txtPotenciaMotor)
        Me.grbDatosPersonales.Controls.Add(Me.cmbTipoMotor)
        Me.grbDatosPersonales.Controls.Add(Me.cmbMarcasMotores)
        Me.grbDatosPersonales.Controls.Add(Me.lblMarcaMotor)
        Me.grbDatosPersonales.Location = New System.Drawing.Point(6, 0)
        Me.grbDatosPersonales.Name = "grbDatosPersonales"
        Me.grbDatosPersonales.Size = New System.Drawing.Size(354, 235)
        Me.grbDatosPersonales.TabIndex = 0
        Me.grbDatosPersonales.TabStop = False
        '
        'lnkModeloMotor
        '
        Me.lnkModeloMotor.AutoSize = True
        Me.lnkModeloMotor.Location = New System.Drawing.Point(11, 49)
        Me.lnkModeloMotor.Name = "lnkModeloMotor"
        Me.lnkModeloMotor.Size = New System.Drawing.Size(42, 13)
        Me.lnkModeloMotor.TabIndex = 3
        Me.lnkModeloMotor.TabStop = True
        Me.lnkModeloMotor.Text = "Modelo"
        '
        'cmbModelosMotores
        '
        Me.cmbModelosMotores.BindearPropiedadControl = ""
        Me.cmbModelosMotores.BindearPropiedadEntidad = ""
        Me.cmbModelosMotores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModelosMotores.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbModelosMotores.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbModelosMotores.FormattingEnabled = True
        Me.cmbModelosMotores.IsPK = False
        Me.cmbModelosMotores.IsRequired = True
        Me.cmbModelosMotores.Key = Nothing
        Me.cmbModelosMotores.LabelAsoc = Me.lblMarcaMotor
        Me.cmbModelosMotores.Location = New System.Drawing.Point(81, 46)
        Me.cmbModelosMotores.Name = "cmbModelosMotores"
        Me.cmbModelosMotores.Size = New System.Drawing.Size(180, 21)
        Me.cmbModelosMotores.TabIndex = 4
        '
        'lblMarcaMotor
        '
        Me.lblMarcaMotor.AutoSize = True
        Me.lblMarcaMotor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMarcaMotor.LabelAsoc = Nothing
        Me.lblMarcaMotor.Location = New System.Drawing.Point(267, 25)
        Me.lblMarcaMotor.Name = "lblMarcaMotor"
        Me.lblMarcaMotor.Size = New System.Drawing.Size(67, 13)
        Me.lblMarcaMotor.TabIndex = 2
        Me.lblMarcaMotor.Text = "Marca Motor"
        Me.lblMarcaMotor.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(11, 183)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Año"
        '
        'txtAnio
        '
        Me.txtAnio.BindearPropiedadControl = ""
        Me.txtAnio.BindearPropiedadEntidad = ""
        Me.txtAnio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtAnio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtAnio.Formato = ""
        Me.txtAnio.IsDecimal = False
        Me.txtAnio.IsNumber = True
        Me.txtAnio.IsPK = False
        Me.txtAnio.IsRequired = True
        Me.txtAnio.Key = ""
        Me.txtAnio.LabelAsoc = Me.Label1
        Me.txtAnio.Location = New System.Drawing.Point(81, 179)
        Me.txtAnio.MaxLength = 4
        Me.txtAnio.Name = "txtAnio"
        Me.txtAnio.Size = New System.Drawing.Size(60, 20)
        Me.txtAnio.TabIndex = 14
        Me.txtAnio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.ok_321
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(164, 192)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(90, 35)
        Me.btnAceptar.TabIndex = 15
        Me.btnAceptar.Text = "&Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.close_b_321
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(257, 192)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(90, 35)
        Me.btnCancelar.TabIndex = 16
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'lnkMarcaMotor
        '
        Me.lnkMarcaMotor.AutoSize = True
        Me.lnkMarcaMotor.Location = New System.Drawing.Point(11, 22)
        Me.lnkMarcaMotor.Name = "lnkMarcaMotor"
        Me.lnkMarcaMotor.Size = New System.Drawing.Size(37, 13)
        Me.lnkMarcaMotor.TabIndex = 0
        Me.lnkMarcaMotor.TabStop = True
        Me.lnkMarcaMotor.Text = "Marca"
        '
        'txtNumeroSerieMotor
        '
        Me.txtNumeroSerieMotor.BindearPropiedadControl = "Text"
        Me.txtNumeroSerieMotor.BindearPropiedadEntidad = "NumeroSerieMotor"
        Me.txtNumeroSerieMotor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumeroSerieMotor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumeroSerieMotor.Formato = ""
        Me.txtNumeroSerieMotor.IsDecimal = False
        Me.txtNumeroSerieMotor.IsNumber = False
        Me.txtNumeroSerieMotor.IsPK = False
        Me.txtNumeroSerieMotor.IsRequired = False
        Me.txtNumeroSerieMotor.Key = Nothing
        Me.txtNumeroSerieMotor.LabelAsoc = Me.lblNumeroSerieMotor
        Me.txtNumeroSerieMotor.Location = New System.Drawing.Point(81, 99)
        Me.txtNumeroSerieMotor.MaxLength = 50
        Me.txtNumeroSerieMotor.Name = "txtNumeroSerieMotor"
        Me.txtNumeroSerieMotor.Size = New System.Drawing.Size(250, 20)
        Me.txtNumeroSerieMotor.TabIndex = 8
        '
        'lblNumeroSerieMotor
        '
        Me.lblNumeroSerieMotor.AutoSize = True
        Me.lblNumeroSerieMotor.LabelAsoc = Nothing
        Me.lblNumeroSerieMotor.Location = New System.Drawing.Point(11, 103)
        Me.lblNumeroSerieMotor.Name = "lblNumeroSerieMotor"
        Me.lblNumeroSerieMotor.Size = New System.Drawing.Size(54, 13)
        Me.lblNumeroSerieMotor.TabIndex = 7
        Me.lblNumeroSerieMotor.Text = "Nro. Serie"
        '
        'lblTipoMotor
        '
        Me.lblTipoMotor.AutoSize = True
        Me.lblTipoMotor.LabelAsoc = Nothing
        Me.lblTipoMotor.Location = New System.Drawing.Point(11, 128)
        Me.lblTipoMotor.Name = "lblTipoMotor"
        Me.lblTipoMotor.Size = New System.Drawing.Size(28, 13)
        Me.lblTipoMotor.TabIndex = 9
        Me.lblTipoMotor.Text = "Tipo"
        '
        'lblPotenciaMotor
        '
        Me.lblPotenciaMotor.AutoSize = True
        Me.lblPotenciaMotor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPotenciaMotor.LabelAsoc = Nothing
        Me.lblPotenciaMotor.Location = New System.Drawing.Point(11, 77)
        Me.lblPotenciaMotor.Name = "lblPotenciaMotor"
        Me.lblPotenciaMotor.Size = New System.Drawing.Size(49, 13)
        Me.lblPotenciaMotor.TabIndex = 5
        Me.lblPotenciaMotor.Text = "Potencia"
        '
        'txtPotenciaMotor
        '
        Me.txtPotenciaMotor.BindearPropiedadControl = "Text"
        Me.txtPotenciaMotor.BindearPropiedadEntidad = "PotenciaMotor"
        Me.txtPotenciaMotor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPotenciaMotor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPotenciaMotor.Formato = ""
        Me.txtPotenciaMotor.IsDecimal = False
        Me.txtPotenciaMotor.IsNumber = True
        Me.txtPotenciaMotor.IsPK = False
        Me.txtPotenciaMotor.IsRequired = True
        Me.txtPotenciaMotor.Key = ""
        Me.txtPotenciaMotor.LabelAsoc = Me.lblPotenciaMotor
        Me.txtPotenciaMotor.Location = New System.Drawing.Point(81, 73)
        Me.txtPotenciaMotor.MaxLength = 12
        Me.txtPotenciaMotor.Name = "txtPotenciaMotor"
        Me.txtPotenciaMotor.Size = New System.Drawing.Size(60, 20)
        Me.txtPotenciaMotor.TabIndex = 6
        Me.txtPotenciaMotor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbTipoMotor
        '
        Me.cmbTipoMotor.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoMotor.BindearPropiedadEntidad = "TipoMotor.IdTipoMotor"
        Me.cmbTipoMotor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoMotor.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoMotor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoMotor.FormattingEnabled = True
        Me.cmbTipoMotor.IsPK = False
        Me.cmbTipoMotor.IsRequired = True
        Me.cmbTipoMotor.Key = Nothing
        Me.cmbTipoMotor.LabelAsoc = Me.lblTipoMotor
        Me.cmbTipoMotor.Location = New System.Drawing.Point(81, 125)
        Me.cmbTipoMotor.Name = "cmbTipoMotor"
        Me.cmbTipoMotor.Size = New System.Drawing.Size(180, 21)
        Me.cmbTipoMotor.TabIndex = 10
        '
        'cmbMarcasMotores
        '
        Me.cmbMarcasMotores.BindearPropiedadControl = "SelectedValue"
        Me.cmbMarcasMotores.BindearPropiedadEntidad = "MarcaMotor.IdMarcaMotor"
        Me.cmbMarcasMotores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMarcasMotores.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbMarcasMotores.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbMarcasMotores.FormattingEnabled = True
        Me.cmbMarcasMotores.IsPK = False
        Me.cmbMarcasMotores.IsRequired = True
        Me.cmbMarcasMotores.Key = Nothing
        Me.cmbMarcasMotores.LabelAsoc = Me.lblMarcaMotor
        Me.cmbMarcasMotores.Location = New System.Drawing.Point(81, 19)
        Me.cmbMarcasMotores.Name = "cmbMarcasMotores"
        Me.cmbMarcasMotores.Size = New System.Drawing.Size(180, 21)
        Me.cmbMarcasMotores.TabIndex = 1
        '
        'lblTipoCombustible
        '
        Me.lblTipoCombustible.AutoSize = True
        Me.lblTipoCombustible.LabelAsoc = Nothing
        Me.lblTipoCombustible.Location = New System.Drawing.Point(11, 155)
        Me.lblTipoCombustible.Name = "lblTipoCombustible"
        Me.lblTipoCombustible.Size = New System.Drawing.Size(64, 13)
        Me.lblTipoCombustible.TabIndex = 11
        Me.lblTipoCombustible.Text = "Combustible"
        '
        'cmbTipoCombustible
        '
        Me.cmbTipoCombustible.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoCombustible.BindearPropiedadEntidad = "IdTipoCombustible"
        Me.cmbTipoCombustible.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCombustible.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoCombustible.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoCombustible.FormattingEnabled = True
        Me.cmbTipoCombustible.IsPK = False
        Me.cmbTipoCombustible.IsRequired = True
        Me.cmbTipoCombustible.Key = Nothing
        Me.cmbTipoCombustible.LabelAsoc = Me.lblTipoCombustible
        Me.cmbTipoCombustible.Location = New System.Drawing.Point(81, 152)
        Me.cmbTipoCombustible.Name = "cmbTipoCombustible"
        Me.cmbTipoCombustible.Size = New System.Drawing.Size(180, 21)
        Me.cmbTipoCombustible.TabIndex = 12
        '
        'MotoresDLG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(365, 239)
        Me.Controls.Add(Me.grbDatosPersonales)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MotoresDLG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MotoresDLG"
        Me.grbDatosPersonales.ResumeLayout(False)
        Me.grbDatosPersonales.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbDatosPersonales As System.Windows.Forms.GroupBox
    Friend WithEvents lnkMarcaMotor As Brivitia.Controles.LinkLabel
    Friend WithEvents txtNumeroSerieMotor As Brivitia.Controles.TextBox
    Friend WithEvents lblNumeroSerieMotor As Brivitia.Controles.Label
    Friend WithEvents lblPotenciaMotor As Brivitia.Controles.Label
    Friend WithEvents txtPotenciaMotor As Brivitia.Controles.TextBox
    Friend WithEvents cmbMarcasMotores As Brivitia.Controles.ComboBox
    Friend WithEvents lblMarcaMotor As Brivitia.Controles.Label
    Protected WithEvents btnAceptar As System.Windows.Forms.Button
    Protected WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents lblTipoMotor As Brivitia.Controles.Label
    Friend WithEvents cmbTipoMotor As Brivitia.Controles.ComboBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents txtAnio As Brivitia.Controles.TextBox
    Friend WithEvents lnkModeloMotor As Brivitia.Controles.LinkLabel
    Friend WithEvents cmbModelosMotores As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoCombustible As Brivitia.Controles.Label
    Friend WithEvents cmbTipoCombustible As Brivitia.Controles.ComboBox
End Class
