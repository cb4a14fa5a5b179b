<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActividadesSociosDetalle
    Inherits Brivitia.Win.BaseDetalle

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActividadesSociosDetalle))
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.txtNombreCategoria = New Brivitia.Controles.TextBox()
        Me.lblId = New Brivitia.Controles.Label()
        Me.txtCategoria = New Brivitia.Controles.TextBox()
        Me.UcCuentas1 = New Brivitia.Win.ucCuentas()
        Me.lblCuentaSecundaria = New Brivitia.Controles.Label()
        Me.UcCuentas2 = New Brivitia.Win.ucCuentas()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(175, 121)
        Me.btnAceptar.TabIndex = 6
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(261, 121)
        Me.btnCancelar.TabIndex = 7
        '
        'btnCopiar
        '
        Me.btnCopiar.Location = New System.Drawing.Point(19, 119)
        Me.btnCopiar.TabIndex = 8
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(22, 44)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 2
        Me.lblNombre.Text = "Nombre"
        '
        'txtNombreCategoria
        '
        Me.txtNombreCategoria.BindearPropiedadControl = "Text"
        Me.txtNombreCategoria.BindearPropiedadEntidad = "NombreActividad"
        Me.txtNombreCategoria.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreCategoria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreCategoria.Formato = ""
        Me.txtNombreCategoria.IsDecimal = False
        Me.txtNombreCategoria.IsNumber = False
        Me.txtNombreCategoria.IsPK = False
        Me.txtNombreCategoria.IsRequired = True
        Me.txtNombreCategoria.Key = ""
        Me.txtNombreCategoria.LabelAsoc = Me.lblNombre
        Me.txtNombreCategoria.Location = New System.Drawing.Point(72, 41)
        Me.txtNombreCategoria.MaxLength = 30
        Me.txtNombreCategoria.Name = "txtNombreCategoria"
        Me.txtNombreCategoria.Size = New System.Drawing.Size(269, 20)
        Me.txtNombreCategoria.TabIndex = 3
        '
        'lblId
        '
        Me.lblId.AutoSize = True
        Me.lblId.Location = New System.Drawing.Point(22, 16)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(40, 13)
        Me.lblId.TabIndex = 0
        Me.lblId.Text = "Código"
        '
        'txtCategoria
        '
        Me.txtCategoria.BindearPropiedadControl = "Text"
        Me.txtCategoria.BindearPropiedadEntidad = "IdActividad"
        Me.txtCategoria.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCategoria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCategoria.Formato = ""
        Me.txtCategoria.IsDecimal = False
        Me.txtCategoria.IsNumber = True
        Me.txtCategoria.IsPK = True
        Me.txtCategoria.IsRequired = True
        Me.txtCategoria.Key = ""
        Me.txtCategoria.LabelAsoc = Me.lblId
        Me.txtCategoria.Location = New System.Drawing.Point(72, 13)
        Me.txtCategoria.MaxLength = 3
        Me.txtCategoria.Name = "txtCategoria"
        Me.txtCategoria.Size = New System.Drawing.Size(42, 20)
        Me.txtCategoria.TabIndex = 1
        Me.txtCategoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UcCuentas1
        '
        Me.UcCuentas1.Cuenta = Nothing
        Me.UcCuentas1.Location = New System.Drawing.Point(29, 67)
        Me.UcCuentas1.Name = "UcCuentas1"
        Me.UcCuentas1.Size = New System.Drawing.Size(387, 20)
        Me.UcCuentas1.TabIndex = 4
        '
        'lblCuentaSecundaria
        '
        Me.lblCuentaSecundaria.AutoSize = True
        Me.lblCuentaSecundaria.Location = New System.Drawing.Point(475, 97)
        Me.lblCuentaSecundaria.Name = "lblCuentaSecundaria"
        Me.lblCuentaSecundaria.Size = New System.Drawing.Size(65, 13)
        Me.lblCuentaSecundaria.TabIndex = 25
        Me.lblCuentaSecundaria.Text = "(secundaria)"
        '
        'UcCuentas2
        '
        Me.UcCuentas2.Cuenta = Nothing
        Me.UcCuentas2.Location = New System.Drawing.Point(29, 93)
        Me.UcCuentas2.Name = "UcCuentas2"
        Me.UcCuentas2.Size = New System.Drawing.Size(387, 20)
        Me.UcCuentas2.TabIndex = 5
        '
        'ActividadesSociosDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(350, 156)
        Me.Controls.Add(Me.UcCuentas2)
        Me.Controls.Add(Me.UcCuentas1)
        Me.Controls.Add(Me.lblCuentaSecundaria)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNombreCategoria)
        Me.Controls.Add(Me.lblId)
        Me.Controls.Add(Me.txtCategoria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ActividadesSociosDetalle"
        Me.Text = "Actividades"
        Me.Controls.SetChildIndex(Me.txtCategoria, 0)
        Me.Controls.SetChildIndex(Me.lblId, 0)
        Me.Controls.SetChildIndex(Me.txtNombreCategoria, 0)
        Me.Controls.SetChildIndex(Me.lblNombre, 0)
        Me.Controls.SetChildIndex(Me.lblCuentaSecundaria, 0)
        Me.Controls.SetChildIndex(Me.UcCuentas1, 0)
        Me.Controls.SetChildIndex(Me.UcCuentas2, 0)
        Me.Controls.SetChildIndex(Me.btnCopiar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents txtNombreCategoria As Brivitia.Controles.TextBox
    Friend WithEvents lblId As Brivitia.Controles.Label
    Friend WithEvents txtCategoria As Brivitia.Controles.TextBox
    Friend WithEvents UcCuentas1 As Brivitia.Win.ucCuentas
    Friend WithEvents lblCuentaSecundaria As Brivitia.Controles.Label
    Friend WithEvents UcCuentas2 As Brivitia.Win.ucCuentas
End Class
