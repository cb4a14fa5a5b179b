<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProfesionesDetalle
    Inherits Brivitia.Win.BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProfesionesDetalle))
        Me.txtIdProfesion = New Brivitia.Controles.TextBox
        Me.lblIdProfesion = New Brivitia.Controles.Label
        Me.lblNombreProfesion = New Brivitia.Controles.Label
        Me.txtNombreProfesion = New Brivitia.Controles.TextBox
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(198, 86)
        Me.btnAceptar.TabIndex = 4
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(284, 86)
        Me.btnCancelar.TabIndex = 5
        '
        'txtIdProfesion
        '
        Me.txtIdProfesion.BindearPropiedadControl = "Text"
        Me.txtIdProfesion.BindearPropiedadEntidad = "IdProfesion"
        Me.txtIdProfesion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdProfesion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdProfesion.Formato = ""
        Me.txtIdProfesion.IsDecimal = False
        Me.txtIdProfesion.IsNumber = False
        Me.txtIdProfesion.IsPK = True
        Me.txtIdProfesion.IsRequired = True
        Me.txtIdProfesion.Key = ""
        Me.txtIdProfesion.LabelAsoc = Me.lblIdProfesion
        Me.txtIdProfesion.Location = New System.Drawing.Point(66, 16)
        Me.txtIdProfesion.MaxLength = 4
        Me.txtIdProfesion.Name = "txtIdProfesion"
        Me.txtIdProfesion.Size = New System.Drawing.Size(62, 20)
        Me.txtIdProfesion.TabIndex = 1
        Me.txtIdProfesion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIdProfesion
        '
        Me.lblIdProfesion.AutoSize = True
        Me.lblIdProfesion.Location = New System.Drawing.Point(14, 20)
        Me.lblIdProfesion.Name = "lblIdProfesion"
        Me.lblIdProfesion.Size = New System.Drawing.Size(40, 13)
        Me.lblIdProfesion.TabIndex = 0
        Me.lblIdProfesion.Text = "Codigo"
        '
        'lblNombreProfesion
        '
        Me.lblNombreProfesion.AutoSize = True
        Me.lblNombreProfesion.Location = New System.Drawing.Point(14, 48)
        Me.lblNombreProfesion.Name = "lblNombreProfesion"
        Me.lblNombreProfesion.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreProfesion.TabIndex = 2
        Me.lblNombreProfesion.Text = "Nombre"
        '
        'txtNombreProfesion
        '
        Me.txtNombreProfesion.BindearPropiedadControl = "Text"
        Me.txtNombreProfesion.BindearPropiedadEntidad = "NombreProfesion"
        Me.txtNombreProfesion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreProfesion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreProfesion.Formato = ""
        Me.txtNombreProfesion.IsDecimal = False
        Me.txtNombreProfesion.IsNumber = False
        Me.txtNombreProfesion.IsPK = False
        Me.txtNombreProfesion.IsRequired = True
        Me.txtNombreProfesion.Key = ""
        Me.txtNombreProfesion.LabelAsoc = Me.lblNombreProfesion
        Me.txtNombreProfesion.Location = New System.Drawing.Point(66, 44)
        Me.txtNombreProfesion.MaxLength = 25
        Me.txtNombreProfesion.Name = "txtNombreProfesion"
        Me.txtNombreProfesion.Size = New System.Drawing.Size(297, 20)
        Me.txtNombreProfesion.TabIndex = 3
        '
        'ProfesionesDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(377, 121)
        Me.Controls.Add(Me.lblNombreProfesion)
        Me.Controls.Add(Me.txtNombreProfesion)
        Me.Controls.Add(Me.lblIdProfesion)
        Me.Controls.Add(Me.txtIdProfesion)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ProfesionesDetalle"
        Me.Text = "Profesion"
        Me.Controls.SetChildIndex(Me.txtIdProfesion, 0)
        Me.Controls.SetChildIndex(Me.lblIdProfesion, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtNombreProfesion, 0)
        Me.Controls.SetChildIndex(Me.lblNombreProfesion, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIdProfesion As Brivitia.Controles.TextBox
    Friend WithEvents lblIdProfesion As Brivitia.Controles.Label
    Friend WithEvents lblNombreProfesion As Brivitia.Controles.Label
    Friend WithEvents txtNombreProfesion As Brivitia.Controles.TextBox
End Class
