Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MotivoQuiebre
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
        Me.lblMotivoQuiebre = New System.Windows.Forms.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.cmbMotivoQuiebre = New Brivitia.Controles.ComboBox()
        Me.SuspendLayout()
        '
        'lblMotivoQuiebre
        '
        Me.lblMotivoQuiebre.AutoSize = True
        Me.lblMotivoQuiebre.Location = New System.Drawing.Point(20, 28)
        Me.lblMotivoQuiebre.Name = "lblMotivoQuiebre"
        Me.lblMotivoQuiebre.Size = New System.Drawing.Size(94, 13)
        Me.lblMotivoQuiebre.TabIndex = 1
        Me.lblMotivoQuiebre.Text = "Motivo de Quiebre"
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(189, 77)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(75, 23)
        Me.btnAceptar.TabIndex = 2
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(270, 77)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'cmbMotivoQuiebre
        '
        Me.cmbMotivoQuiebre.BindearPropiedadControl = Nothing
        Me.cmbMotivoQuiebre.BindearPropiedadEntidad = Nothing
        Me.cmbMotivoQuiebre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMotivoQuiebre.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbMotivoQuiebre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbMotivoQuiebre.FormattingEnabled = True
        Me.cmbMotivoQuiebre.IsPK = False
        Me.cmbMotivoQuiebre.IsRequired = False
        Me.cmbMotivoQuiebre.Key = Nothing
        Me.cmbMotivoQuiebre.LabelAsoc = Nothing
        Me.cmbMotivoQuiebre.Location = New System.Drawing.Point(120, 25)
        Me.cmbMotivoQuiebre.Name = "cmbMotivoQuiebre"
        Me.cmbMotivoQuiebre.Size = New System.Drawing.Size(225, 21)
        Me.cmbMotivoQuiebre.TabIndex = 6
        '
        'MotivoQuiebre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 115)
        Me.Controls.Add(Me.cmbMotivoQuiebre)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.lblMotivoQuiebre)
        Me.Name = "MotivoQuiebre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quebrar Promesa de Pago"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMotivoQuiebre As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents cmbMotivoQuiebre As Brivitia.Controles.ComboBox
End Class
End Namespace
