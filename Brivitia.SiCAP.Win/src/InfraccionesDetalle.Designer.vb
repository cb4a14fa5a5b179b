Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfraccionesDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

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
        Me.lblNombreInfraccion = New Brivitia.Controles.Label
        Me.txtNombreTipoInfraccion = New Brivitia.Controles.TextBox
        Me.lblIdInfraccion = New Brivitia.Controles.Label
        Me.txtIdInfraccion = New Brivitia.Controles.TextBox
        Me.chbActivo = New Brivitia.Controles.CheckBox
        Me.cmbTipoInfraccion = New Brivitia.Controles.ComboBox
        Me.lblTipoInfraccion = New Brivitia.Controles.Label
        Me.lblPrecio = New Brivitia.Controles.Label
        Me.txtPrecio = New Brivitia.Controles.TextBox
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(150, 164)
        Me.btnAceptar.TabIndex = 8
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(238, 164)
        Me.btnCancelar.TabIndex = 9
        '
        'lblNombreInfraccion
        '
        Me.lblNombreInfraccion.AutoSize = True
        Me.lblNombreInfraccion.Location = New System.Drawing.Point(19, 59)
        Me.lblNombreInfraccion.Name = "lblNombreInfraccion"
        Me.lblNombreInfraccion.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreInfraccion.TabIndex = 3
        Me.lblNombreInfraccion.Text = "Nombre"
        '
        'txtNombreTipoInfraccion
        '
        Me.txtNombreTipoInfraccion.BindearPropiedadControl = "Text"
        Me.txtNombreTipoInfraccion.BindearPropiedadEntidad = "NombreInfraccion"
        Me.txtNombreTipoInfraccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreTipoInfraccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreTipoInfraccion.Formato = ""
        Me.txtNombreTipoInfraccion.IsDecimal = False
        Me.txtNombreTipoInfraccion.IsNumber = False
        Me.txtNombreTipoInfraccion.IsPK = False
        Me.txtNombreTipoInfraccion.IsRequired = True
        Me.txtNombreTipoInfraccion.Key = ""
        Me.txtNombreTipoInfraccion.LabelAsoc = Me.lblNombreInfraccion
        Me.txtNombreTipoInfraccion.Location = New System.Drawing.Point(71, 55)
        Me.txtNombreTipoInfraccion.MaxLength = 50
        Me.txtNombreTipoInfraccion.Name = "txtNombreTipoInfraccion"
        Me.txtNombreTipoInfraccion.Size = New System.Drawing.Size(247, 20)
        Me.txtNombreTipoInfraccion.TabIndex = 2
        '
        'lblIdInfraccion
        '
        Me.lblIdInfraccion.AutoSize = True
        Me.lblIdInfraccion.Location = New System.Drawing.Point(19, 29)
        Me.lblIdInfraccion.Name = "lblIdInfraccion"
        Me.lblIdInfraccion.Size = New System.Drawing.Size(40, 13)
        Me.lblIdInfraccion.TabIndex = 1
        Me.lblIdInfraccion.Text = "Código"
        '
        'txtIdInfraccion
        '
        Me.txtIdInfraccion.BindearPropiedadControl = "Text"
        Me.txtIdInfraccion.BindearPropiedadEntidad = "IdInfraccion"
        Me.txtIdInfraccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdInfraccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdInfraccion.Formato = ""
        Me.txtIdInfraccion.IsDecimal = False
        Me.txtIdInfraccion.IsNumber = True
        Me.txtIdInfraccion.IsPK = True
        Me.txtIdInfraccion.IsRequired = True
        Me.txtIdInfraccion.Key = ""
        Me.txtIdInfraccion.LabelAsoc = Me.lblIdInfraccion
        Me.txtIdInfraccion.Location = New System.Drawing.Point(71, 25)
        Me.txtIdInfraccion.MaxLength = 4
        Me.txtIdInfraccion.Name = "txtIdInfraccion"
        Me.txtIdInfraccion.Size = New System.Drawing.Size(55, 20)
        Me.txtIdInfraccion.TabIndex = 0
        Me.txtIdInfraccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chbActivo
        '
        Me.chbActivo.AutoSize = True
        Me.chbActivo.BindearPropiedadControl = "Checked"
        Me.chbActivo.BindearPropiedadEntidad = "Activo"
        Me.chbActivo.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chbActivo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbActivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbActivo.IsPK = False
        Me.chbActivo.IsRequired = False
        Me.chbActivo.Key = Nothing
        Me.chbActivo.LabelAsoc = Nothing
        Me.chbActivo.Location = New System.Drawing.Point(262, 27)
        Me.chbActivo.Name = "chbActivo"
        Me.chbActivo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbActivo.Size = New System.Drawing.Size(56, 17)
        Me.chbActivo.TabIndex = 10
        Me.chbActivo.Text = "Activo"
        Me.chbActivo.UseVisualStyleBackColor = True
        '
        'cmbTipoInfraccion
        '
        Me.cmbTipoInfraccion.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoInfraccion.BindearPropiedadEntidad = "TipoInfraccion.IdTipoInfraccion"
        Me.cmbTipoInfraccion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoInfraccion.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoInfraccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoInfraccion.FormattingEnabled = True
        Me.cmbTipoInfraccion.IsPK = False
        Me.cmbTipoInfraccion.IsRequired = True
        Me.cmbTipoInfraccion.Key = Nothing
        Me.cmbTipoInfraccion.LabelAsoc = Me.lblTipoInfraccion
        Me.cmbTipoInfraccion.Location = New System.Drawing.Point(71, 85)
        Me.cmbTipoInfraccion.Name = "cmbTipoInfraccion"
        Me.cmbTipoInfraccion.Size = New System.Drawing.Size(159, 21)
        Me.cmbTipoInfraccion.TabIndex = 4
        '
        'lblTipoInfraccion
        '
        Me.lblTipoInfraccion.AutoSize = True
        Me.lblTipoInfraccion.Location = New System.Drawing.Point(19, 88)
        Me.lblTipoInfraccion.Name = "lblTipoInfraccion"
        Me.lblTipoInfraccion.Size = New System.Drawing.Size(28, 13)
        Me.lblTipoInfraccion.TabIndex = 5
        Me.lblTipoInfraccion.Text = "Tipo"
        '
        'lblPrecio
        '
        Me.lblPrecio.AutoSize = True
        Me.lblPrecio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPrecio.Location = New System.Drawing.Point(19, 121)
        Me.lblPrecio.Name = "lblPrecio"
        Me.lblPrecio.Size = New System.Drawing.Size(37, 13)
        Me.lblPrecio.TabIndex = 7
        Me.lblPrecio.Text = "Precio"
        '
        'txtPrecio
        '
        Me.txtPrecio.BindearPropiedadControl = "Text"
        Me.txtPrecio.BindearPropiedadEntidad = "Precio"
        Me.txtPrecio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPrecio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPrecio.Formato = "N2"
        Me.txtPrecio.IsDecimal = True
        Me.txtPrecio.IsNumber = True
        Me.txtPrecio.IsPK = False
        Me.txtPrecio.IsRequired = False
        Me.txtPrecio.Key = ""
        Me.txtPrecio.LabelAsoc = Me.lblPrecio
        Me.txtPrecio.Location = New System.Drawing.Point(71, 117)
        Me.txtPrecio.MaxLength = 10
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(60, 20)
        Me.txtPrecio.TabIndex = 6
        Me.txtPrecio.Text = "0.00"
        Me.txtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InfraccionesDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(343, 206)
        Me.Controls.Add(Me.lblPrecio)
        Me.Controls.Add(Me.txtPrecio)
        Me.Controls.Add(Me.cmbTipoInfraccion)
        Me.Controls.Add(Me.lblTipoInfraccion)
        Me.Controls.Add(Me.chbActivo)
        Me.Controls.Add(Me.lblNombreInfraccion)
        Me.Controls.Add(Me.txtNombreTipoInfraccion)
        Me.Controls.Add(Me.lblIdInfraccion)
        Me.Controls.Add(Me.txtIdInfraccion)
        Me.Name = "InfraccionesDetalle"
        Me.Text = "Infraccion"
        Me.Controls.SetChildIndex(Me.txtIdInfraccion, 0)
        Me.Controls.SetChildIndex(Me.lblIdInfraccion, 0)
        Me.Controls.SetChildIndex(Me.txtNombreTipoInfraccion, 0)
        Me.Controls.SetChildIndex(Me.lblNombreInfraccion, 0)
        Me.Controls.SetChildIndex(Me.chbActivo, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.lblTipoInfraccion, 0)
        Me.Controls.SetChildIndex(Me.cmbTipoInfraccion, 0)
        Me.Controls.SetChildIndex(Me.txtPrecio, 0)
        Me.Controls.SetChildIndex(Me.lblPrecio, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombreInfraccion As Brivitia.Controles.Label
    Friend WithEvents txtNombreTipoInfraccion As Brivitia.Controles.TextBox
    Friend WithEvents lblIdInfraccion As Brivitia.Controles.Label
    Friend WithEvents txtIdInfraccion As Brivitia.Controles.TextBox
    Friend WithEvents chbActivo As Brivitia.Controles.CheckBox
    Friend WithEvents cmbTipoInfraccion As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoInfraccion As Brivitia.Controles.Label
    Friend WithEvents lblPrecio As Brivitia.Controles.Label
    Friend WithEvents txtPrecio As Brivitia.Controles.TextBox
End Class
End Namespace
