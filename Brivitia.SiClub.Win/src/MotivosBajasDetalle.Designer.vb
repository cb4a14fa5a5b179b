<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MotivosBajasDetalle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MotivosBajasDetalle))
        Me.txtIdMotivoBaja = New Brivitia.Controles.TextBox()
        Me.lblIdMotivoBaja = New Brivitia.Controles.Label()
        Me.lblNombreMotivoBaja = New Brivitia.Controles.Label()
        Me.txtNombreMotivoBaja = New Brivitia.Controles.TextBox()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(63, 86)
        Me.btnAceptar.TabIndex = 2
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(149, 86)
        Me.btnCancelar.TabIndex = 3
        '
        'txtIdMotivoBaja
        '
        Me.txtIdMotivoBaja.BindearPropiedadControl = "Text"
        Me.txtIdMotivoBaja.BindearPropiedadEntidad = "IdMotivoBaja"
        Me.txtIdMotivoBaja.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdMotivoBaja.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdMotivoBaja.Formato = ""
        Me.txtIdMotivoBaja.IsDecimal = False
        Me.txtIdMotivoBaja.IsNumber = False
        Me.txtIdMotivoBaja.IsPK = True
        Me.txtIdMotivoBaja.IsRequired = True
        Me.txtIdMotivoBaja.Key = ""
        Me.txtIdMotivoBaja.LabelAsoc = Me.lblIdMotivoBaja
        Me.txtIdMotivoBaja.Location = New System.Drawing.Point(66, 16)
        Me.txtIdMotivoBaja.MaxLength = 4
        Me.txtIdMotivoBaja.Name = "txtIdMotivoBaja"
        Me.txtIdMotivoBaja.Size = New System.Drawing.Size(62, 20)
        Me.txtIdMotivoBaja.TabIndex = 0
        Me.txtIdMotivoBaja.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIdMotivoBaja
        '
        Me.lblIdMotivoBaja.AutoSize = True
        Me.lblIdMotivoBaja.Location = New System.Drawing.Point(14, 20)
        Me.lblIdMotivoBaja.Name = "lblIdMotivoBaja"
        Me.lblIdMotivoBaja.Size = New System.Drawing.Size(40, 13)
        Me.lblIdMotivoBaja.TabIndex = 5
        Me.lblIdMotivoBaja.Text = "Codigo"
        '
        'lblNombreMotivoBaja
        '
        Me.lblNombreMotivoBaja.AutoSize = True
        Me.lblNombreMotivoBaja.Location = New System.Drawing.Point(14, 48)
        Me.lblNombreMotivoBaja.Name = "lblNombreMotivoBaja"
        Me.lblNombreMotivoBaja.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreMotivoBaja.TabIndex = 6
        Me.lblNombreMotivoBaja.Text = "Nombre"
        '
        'txtNombreMotivoBaja
        '
        Me.txtNombreMotivoBaja.BindearPropiedadControl = "Text"
        Me.txtNombreMotivoBaja.BindearPropiedadEntidad = "NombreMotivoBaja"
        Me.txtNombreMotivoBaja.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreMotivoBaja.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreMotivoBaja.Formato = ""
        Me.txtNombreMotivoBaja.IsDecimal = False
        Me.txtNombreMotivoBaja.IsNumber = False
        Me.txtNombreMotivoBaja.IsPK = False
        Me.txtNombreMotivoBaja.IsRequired = True
        Me.txtNombreMotivoBaja.Key = ""
        Me.txtNombreMotivoBaja.LabelAsoc = Me.lblNombreMotivoBaja
        Me.txtNombreMotivoBaja.Location = New System.Drawing.Point(66, 44)
        Me.txtNombreMotivoBaja.MaxLength = 10
        Me.txtNombreMotivoBaja.Name = "txtNombreMotivoBaja"
        Me.txtNombreMotivoBaja.Size = New System.Drawing.Size(163, 20)
        Me.txtNombreMotivoBaja.TabIndex = 1
        '
        'MotivosBajasDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(242, 121)
        Me.Controls.Add(Me.lblNombreMotivoBaja)
        Me.Controls.Add(Me.txtNombreMotivoBaja)
        Me.Controls.Add(Me.lblIdMotivoBaja)
        Me.Controls.Add(Me.txtIdMotivoBaja)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MotivosBajasDetalle"
        Me.Text = "Motivo de Baja"
        Me.Controls.SetChildIndex(Me.txtIdMotivoBaja, 0)
        Me.Controls.SetChildIndex(Me.lblIdMotivoBaja, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtNombreMotivoBaja, 0)
        Me.Controls.SetChildIndex(Me.lblNombreMotivoBaja, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIdMotivoBaja As Brivitia.Controles.TextBox
    Friend WithEvents lblIdMotivoBaja As Brivitia.Controles.Label
    Friend WithEvents lblNombreMotivoBaja As Brivitia.Controles.Label
    Friend WithEvents txtNombreMotivoBaja As Brivitia.Controles.TextBox
End Class
