Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditarRegistro
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Me.txtRegistroActual = New Brivitia.Controles.TextBox()
        Me.btnAceptar = New Brivitia.Controles.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCancelar = New Brivitia.Controles.Button()
        Me.SuspendLayout()
        '
        'txtRegistroActual
        '
        Me.txtRegistroActual.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRegistroActual.BindearPropiedadControl = "Text"
        Me.txtRegistroActual.BindearPropiedadEntidad = "Texto"
        Me.txtRegistroActual.ForeColorFocus = System.Drawing.Color.Red
        Me.txtRegistroActual.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtRegistroActual.Formato = ""
        Me.txtRegistroActual.IsDecimal = False
        Me.txtRegistroActual.IsNumber = False
        Me.txtRegistroActual.IsPK = False
        Me.txtRegistroActual.IsRequired = True
        Me.txtRegistroActual.Key = ""
        Me.txtRegistroActual.LabelAsoc = Nothing
        Me.txtRegistroActual.Location = New System.Drawing.Point(12, 12)
        Me.txtRegistroActual.MaxLength = 30000
        Me.txtRegistroActual.Multiline = True
        Me.txtRegistroActual.Name = "txtRegistroActual"
        Me.txtRegistroActual.Size = New System.Drawing.Size(659, 277)
        Me.txtRegistroActual.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.txtRegistroActual, "El registro debe contener 183 ")
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Image = Global.My.Resources.Resources.ok_32
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(12, 295)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 35)
        Me.btnAceptar.TabIndex = 99
        Me.btnAceptar.Text = "&Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Image = Global.My.Resources.Resources.cancel_32
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(586, 295)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 35)
        Me.btnCancelar.TabIndex = 100
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'EditarRegistro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 333)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.txtRegistroActual)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditarRegistro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EditarRegistro"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRegistroActual As Controles.TextBox
    Friend WithEvents btnAceptar As Controles.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnCancelar As Controles.Button
End Class
End Namespace
