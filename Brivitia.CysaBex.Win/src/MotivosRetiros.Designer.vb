<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MotivosRetirosDetalle
    Inherits BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MotivosRetirosDetalle))
        Me.lblNombreMotivoRetiro = New Brivitia.Controles.Label()
        Me.txtNombreMotivoRetiro = New Brivitia.Controles.TextBox()
        Me.lblIdMotivoRetiro = New Brivitia.Controles.Label()
        Me.txtIdMotivoRetiro = New Brivitia.Controles.TextBox()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(94, 77)
        Me.btnAceptar.TabIndex = 16
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(190, 77)
        Me.btnCancelar.TabIndex = 17
        '
        'lblNombreMotivoRetiro
        '
        Me.lblNombreMotivoRetiro.AutoSize = True
        Me.lblNombreMotivoRetiro.Location = New System.Drawing.Point(19, 45)
        Me.lblNombreMotivoRetiro.Name = "lblNombreMotivoRetiro"
        Me.lblNombreMotivoRetiro.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreMotivoRetiro.TabIndex = 3
        Me.lblNombreMotivoRetiro.Text = "Nombre"
        '
        'txtNombreMotivoRetiro
        '
        Me.txtNombreMotivoRetiro.BindearPropiedadControl = "Text"
        Me.txtNombreMotivoRetiro.BindearPropiedadEntidad = "NombreMotivoRetiro"
        Me.txtNombreMotivoRetiro.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreMotivoRetiro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreMotivoRetiro.Formato = ""
        Me.txtNombreMotivoRetiro.IsDecimal = False
        Me.txtNombreMotivoRetiro.IsNumber = False
        Me.txtNombreMotivoRetiro.IsPK = False
        Me.txtNombreMotivoRetiro.IsRequired = True
        Me.txtNombreMotivoRetiro.Key = ""
        Me.txtNombreMotivoRetiro.LabelAsoc = Me.lblNombreMotivoRetiro
        Me.txtNombreMotivoRetiro.Location = New System.Drawing.Point(81, 41)
        Me.txtNombreMotivoRetiro.MaxLength = 30
        Me.txtNombreMotivoRetiro.Name = "txtNombreMotivoRetiro"
        Me.txtNombreMotivoRetiro.Size = New System.Drawing.Size(199, 20)
        Me.txtNombreMotivoRetiro.TabIndex = 2
        '
        'lblIdMotivoRetiro
        '
        Me.lblIdMotivoRetiro.AutoSize = True
        Me.lblIdMotivoRetiro.Location = New System.Drawing.Point(19, 17)
        Me.lblIdMotivoRetiro.Name = "lblIdMotivoRetiro"
        Me.lblIdMotivoRetiro.Size = New System.Drawing.Size(40, 13)
        Me.lblIdMotivoRetiro.TabIndex = 1
        Me.lblIdMotivoRetiro.Text = "Código"
        '
        'txtIdMotivoRetiro
        '
        Me.txtIdMotivoRetiro.BindearPropiedadControl = "Text"
        Me.txtIdMotivoRetiro.BindearPropiedadEntidad = "IdMotivoRetiro"
        Me.txtIdMotivoRetiro.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdMotivoRetiro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdMotivoRetiro.Formato = ""
        Me.txtIdMotivoRetiro.IsDecimal = False
        Me.txtIdMotivoRetiro.IsNumber = True
        Me.txtIdMotivoRetiro.IsPK = True
        Me.txtIdMotivoRetiro.IsRequired = True
        Me.txtIdMotivoRetiro.Key = ""
        Me.txtIdMotivoRetiro.LabelAsoc = Me.lblIdMotivoRetiro
        Me.txtIdMotivoRetiro.Location = New System.Drawing.Point(81, 13)
        Me.txtIdMotivoRetiro.MaxLength = 4
        Me.txtIdMotivoRetiro.Name = "txtIdMotivoRetiro"
        Me.txtIdMotivoRetiro.Size = New System.Drawing.Size(42, 20)
        Me.txtIdMotivoRetiro.TabIndex = 0
        Me.txtIdMotivoRetiro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MotivosRetirosDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(299, 124)
        Me.Controls.Add(Me.lblNombreMotivoRetiro)
        Me.Controls.Add(Me.txtNombreMotivoRetiro)
        Me.Controls.Add(Me.lblIdMotivoRetiro)
        Me.Controls.Add(Me.txtIdMotivoRetiro)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MotivosRetirosDetalle"
        Me.Text = "Motivo de Retiro"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtIdMotivoRetiro, 0)
        Me.Controls.SetChildIndex(Me.lblIdMotivoRetiro, 0)
        Me.Controls.SetChildIndex(Me.txtNombreMotivoRetiro, 0)
        Me.Controls.SetChildIndex(Me.lblNombreMotivoRetiro, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblNombreMotivoRetiro As Brivitia.Controles.Label
    Friend WithEvents txtNombreMotivoRetiro As Brivitia.Controles.TextBox
    Friend WithEvents lblIdMotivoRetiro As Brivitia.Controles.Label
    Friend WithEvents txtIdMotivoRetiro As Brivitia.Controles.TextBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MotivosRetirosABM
    Inherits BaseABM2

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MotivosRetirosABM))
        Me.SuspendLayout()
        '
        'MotivosRetirosABM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(875, 398)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MotivosRetirosABM"
        Me.Text = "Motivos de Retiros"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
