<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CondicionesGananciasDetalle
    Inherits BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CondicionesGananciasDetalle))
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.txtNombreCondicionGanancias = New Brivitia.Controles.TextBox()
        Me.lblId = New Brivitia.Controles.Label()
        Me.txtIdCondicionGanancias = New Brivitia.Controles.TextBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.txtNombreCondicionGananciasAbrev = New Brivitia.Controles.TextBox()
        Me.chbActivo = New Brivitia.Controles.CheckBox()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(196, 115)
        Me.btnAceptar.TabIndex = 2
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(292, 115)
        Me.btnCancelar.TabIndex = 7
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(28, 45)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 3
        Me.lblNombre.Text = "Nombre"
        '
        'txtNombreCondicionGanancias
        '
        Me.txtNombreCondicionGanancias.BindearPropiedadControl = "Text"
        Me.txtNombreCondicionGanancias.BindearPropiedadEntidad = "NombreCondicionGanancias"
        Me.txtNombreCondicionGanancias.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreCondicionGanancias.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreCondicionGanancias.Formato = ""
        Me.txtNombreCondicionGanancias.IsDecimal = False
        Me.txtNombreCondicionGanancias.IsNumber = False
        Me.txtNombreCondicionGanancias.IsPK = False
        Me.txtNombreCondicionGanancias.IsRequired = True
        Me.txtNombreCondicionGanancias.Key = ""
        Me.txtNombreCondicionGanancias.LabelAsoc = Me.lblNombre
        Me.txtNombreCondicionGanancias.Location = New System.Drawing.Point(106, 41)
        Me.txtNombreCondicionGanancias.MaxLength = 30
        Me.txtNombreCondicionGanancias.Name = "txtNombreCondicionGanancias"
        Me.txtNombreCondicionGanancias.Size = New System.Drawing.Size(275, 20)
        Me.txtNombreCondicionGanancias.TabIndex = 0
        '
        'lblId
        '
        Me.lblId.AutoSize = True
        Me.lblId.Location = New System.Drawing.Point(28, 17)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(40, 13)
        Me.lblId.TabIndex = 1
        Me.lblId.Text = "Código"
        '
        'txtIdCondicionGanancias
        '
        Me.txtIdCondicionGanancias.BindearPropiedadControl = "Text"
        Me.txtIdCondicionGanancias.BindearPropiedadEntidad = "IdCondicionGanancias"
        Me.txtIdCondicionGanancias.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdCondicionGanancias.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdCondicionGanancias.Formato = ""
        Me.txtIdCondicionGanancias.IsDecimal = False
        Me.txtIdCondicionGanancias.IsNumber = True
        Me.txtIdCondicionGanancias.IsPK = True
        Me.txtIdCondicionGanancias.IsRequired = True
        Me.txtIdCondicionGanancias.Key = ""
        Me.txtIdCondicionGanancias.LabelAsoc = Me.lblId
        Me.txtIdCondicionGanancias.Location = New System.Drawing.Point(106, 13)
        Me.txtIdCondicionGanancias.MaxLength = 4
        Me.txtIdCondicionGanancias.Name = "txtIdCondicionGanancias"
        Me.txtIdCondicionGanancias.Size = New System.Drawing.Size(55, 20)
        Me.txtIdCondicionGanancias.TabIndex = 0
        Me.txtIdCondicionGanancias.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Nombre Abrev."
        '
        'txtNombreCondicionGananciasAbrev
        '
        Me.txtNombreCondicionGananciasAbrev.BindearPropiedadControl = "Text"
        Me.txtNombreCondicionGananciasAbrev.BindearPropiedadEntidad = "NombreCondicionGananciasAbrev"
        Me.txtNombreCondicionGananciasAbrev.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreCondicionGananciasAbrev.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreCondicionGananciasAbrev.Formato = ""
        Me.txtNombreCondicionGananciasAbrev.IsDecimal = False
        Me.txtNombreCondicionGananciasAbrev.IsNumber = False
        Me.txtNombreCondicionGananciasAbrev.IsPK = False
        Me.txtNombreCondicionGananciasAbrev.IsRequired = True
        Me.txtNombreCondicionGananciasAbrev.Key = ""
        Me.txtNombreCondicionGananciasAbrev.LabelAsoc = Me.Label1
        Me.txtNombreCondicionGananciasAbrev.Location = New System.Drawing.Point(106, 73)
        Me.txtNombreCondicionGananciasAbrev.MaxLength = 10
        Me.txtNombreCondicionGananciasAbrev.Name = "txtNombreCondicionGananciasAbrev"
        Me.txtNombreCondicionGananciasAbrev.Size = New System.Drawing.Size(104, 20)
        Me.txtNombreCondicionGananciasAbrev.TabIndex = 1
        '
        'chbActivo
        '
        Me.chbActivo.AutoSize = True
        Me.chbActivo.BindearPropiedadControl = "Checked"
        Me.chbActivo.BindearPropiedadEntidad = "Activo"
        Me.chbActivo.Checked = True
        Me.chbActivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbActivo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbActivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbActivo.IsPK = False
        Me.chbActivo.IsRequired = False
        Me.chbActivo.Key = Nothing
        Me.chbActivo.LabelAsoc = Nothing
        Me.chbActivo.Location = New System.Drawing.Point(323, 15)
        Me.chbActivo.Name = "chbActivo"
        Me.chbActivo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbActivo.Size = New System.Drawing.Size(56, 17)
        Me.chbActivo.TabIndex = 10
        Me.chbActivo.Text = "Activo"
        Me.chbActivo.UseVisualStyleBackColor = True
        '
        'AutoScaleDimensions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        '
        'CondicionesGananciasDetalle
        '
        Me.ClientSize = New System.Drawing.Size(391, 162)
        Me.Controls.Add(Me.chbActivo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNombreCondicionGananciasAbrev)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNombreCondicionGanancias)
        Me.Controls.Add(Me.lblId)
        Me.Controls.Add(Me.txtIdCondicionGanancias)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CondicionesGananciasDetalle"
        Me.Text = "Condiciones de Ganancias"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtIdCondicionGanancias, 0)
        Me.Controls.SetChildIndex(Me.lblId, 0)
        Me.Controls.SetChildIndex(Me.txtNombreCondicionGanancias, 0)
        Me.Controls.SetChildIndex(Me.lblNombre, 0)
        Me.Controls.SetChildIndex(Me.txtNombreCondicionGananciasAbrev, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.chbActivo, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents txtNombreCondicionGanancias As Brivitia.Controles.TextBox
    Friend WithEvents lblId As Brivitia.Controles.Label
    Friend WithEvents txtIdCondicionGanancias As Brivitia.Controles.TextBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents txtNombreCondicionGananciasAbrev As Brivitia.Controles.TextBox
    Friend WithEvents chbActivo As Brivitia.Controles.CheckBox
End Class
