<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CondicionesIngresosBrutosDetalle
    Inherits Brivitia.CysaBex.Win.BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CondicionesIngresosBrutosDetalle))
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.txtNombreCondicionIngresosBrutos = New Brivitia.Controles.TextBox()
        Me.lblId = New Brivitia.Controles.Label()
        Me.txtIdCondicionIngresosBrutos = New Brivitia.Controles.TextBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.txtNombreCondicionIngresosBrutosAbrev = New Brivitia.Controles.TextBox()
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
        'txtNombreCondicionIngresosBrutos
        '
        Me.txtNombreCondicionIngresosBrutos.BindearPropiedadControl = "Text"
        Me.txtNombreCondicionIngresosBrutos.BindearPropiedadEntidad = "NombreCondicionIngresosBrutos"
        Me.txtNombreCondicionIngresosBrutos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreCondicionIngresosBrutos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreCondicionIngresosBrutos.Formato = ""
        Me.txtNombreCondicionIngresosBrutos.IsDecimal = False
        Me.txtNombreCondicionIngresosBrutos.IsNumber = False
        Me.txtNombreCondicionIngresosBrutos.IsPK = False
        Me.txtNombreCondicionIngresosBrutos.IsRequired = True
        Me.txtNombreCondicionIngresosBrutos.Key = ""
        Me.txtNombreCondicionIngresosBrutos.LabelAsoc = Me.lblNombre
        Me.txtNombreCondicionIngresosBrutos.Location = New System.Drawing.Point(106, 41)
        Me.txtNombreCondicionIngresosBrutos.MaxLength = 30
        Me.txtNombreCondicionIngresosBrutos.Name = "txtNombreCondicionIngresosBrutos"
        Me.txtNombreCondicionIngresosBrutos.Size = New System.Drawing.Size(275, 20)
        Me.txtNombreCondicionIngresosBrutos.TabIndex = 0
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
        'txtIdCondicionIngresosBrutos
        '
        Me.txtIdCondicionIngresosBrutos.BindearPropiedadControl = "Text"
        Me.txtIdCondicionIngresosBrutos.BindearPropiedadEntidad = "IdCondicionIngresosBrutos"
        Me.txtIdCondicionIngresosBrutos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdCondicionIngresosBrutos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdCondicionIngresosBrutos.Formato = ""
        Me.txtIdCondicionIngresosBrutos.IsDecimal = False
        Me.txtIdCondicionIngresosBrutos.IsNumber = True
        Me.txtIdCondicionIngresosBrutos.IsPK = True
        Me.txtIdCondicionIngresosBrutos.IsRequired = True
        Me.txtIdCondicionIngresosBrutos.Key = ""
        Me.txtIdCondicionIngresosBrutos.LabelAsoc = Me.lblId
        Me.txtIdCondicionIngresosBrutos.Location = New System.Drawing.Point(106, 13)
        Me.txtIdCondicionIngresosBrutos.MaxLength = 4
        Me.txtIdCondicionIngresosBrutos.Name = "txtIdCondicionIngresosBrutos"
        Me.txtIdCondicionIngresosBrutos.Size = New System.Drawing.Size(55, 20)
        Me.txtIdCondicionIngresosBrutos.TabIndex = 0
        Me.txtIdCondicionIngresosBrutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'txtNombreCondicionIngresosBrutosAbrev
        '
        Me.txtNombreCondicionIngresosBrutosAbrev.BindearPropiedadControl = "Text"
        Me.txtNombreCondicionIngresosBrutosAbrev.BindearPropiedadEntidad = "NombreCondicionIngresosBrutosAbrev"
        Me.txtNombreCondicionIngresosBrutosAbrev.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreCondicionIngresosBrutosAbrev.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreCondicionIngresosBrutosAbrev.Formato = ""
        Me.txtNombreCondicionIngresosBrutosAbrev.IsDecimal = False
        Me.txtNombreCondicionIngresosBrutosAbrev.IsNumber = False
        Me.txtNombreCondicionIngresosBrutosAbrev.IsPK = False
        Me.txtNombreCondicionIngresosBrutosAbrev.IsRequired = True
        Me.txtNombreCondicionIngresosBrutosAbrev.Key = ""
        Me.txtNombreCondicionIngresosBrutosAbrev.LabelAsoc = Me.Label1
        Me.txtNombreCondicionIngresosBrutosAbrev.Location = New System.Drawing.Point(106, 73)
        Me.txtNombreCondicionIngresosBrutosAbrev.MaxLength = 10
        Me.txtNombreCondicionIngresosBrutosAbrev.Name = "txtNombreCondicionIngresosBrutosAbrev"
        Me.txtNombreCondicionIngresosBrutosAbrev.Size = New System.Drawing.Size(104, 20)
        Me.txtNombreCondicionIngresosBrutosAbrev.TabIndex = 1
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
        'CondicionesIngresosBrutosDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(391, 162)
        Me.Controls.Add(Me.chbActivo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNombreCondicionIngresosBrutosAbrev)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNombreCondicionIngresosBrutos)
        Me.Controls.Add(Me.lblId)
        Me.Controls.Add(Me.txtIdCondicionIngresosBrutos)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CondicionesIngresosBrutosDetalle"
        Me.Text = "Condiciones de Ingresos Brutos"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtIdCondicionIngresosBrutos, 0)
        Me.Controls.SetChildIndex(Me.lblId, 0)
        Me.Controls.SetChildIndex(Me.txtNombreCondicionIngresosBrutos, 0)
        Me.Controls.SetChildIndex(Me.lblNombre, 0)
        Me.Controls.SetChildIndex(Me.txtNombreCondicionIngresosBrutosAbrev, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.chbActivo, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents txtNombreCondicionIngresosBrutos As Brivitia.Controles.TextBox
    Friend WithEvents lblId As Brivitia.Controles.Label
    Friend WithEvents txtIdCondicionIngresosBrutos As Brivitia.Controles.TextBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents txtNombreCondicionIngresosBrutosAbrev As Brivitia.Controles.TextBox
    Friend WithEvents chbActivo As Brivitia.Controles.CheckBox
End Class
