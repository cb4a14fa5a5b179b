Namespace Brivitia.Dominios.Win
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class MotivosQuiebresDetalle
        Inherits Brivitia.Win.BaseDetalle

        'Form overrides dispose to clean up the component list.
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

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.txtIntendente = New Brivitia.Controles.TextBox
            Me.lblIntendente = New Brivitia.Controles.Label
            Me.txtId = New Brivitia.Controles.TextBox
            Me.lblId = New Brivitia.Controles.Label
            Me.lblDiasAlerta = New Brivitia.Controles.Label
            Me.txtDiasAlerta = New Brivitia.Controles.TextBox
            Me.SuspendLayout()
            '
            'btnAceptar
            '
            Me.btnAceptar.Location = New System.Drawing.Point(168, 113)
            Me.btnAceptar.TabIndex = 6
            '
            'btnCancelar
            '
            Me.btnCancelar.Location = New System.Drawing.Point(254, 113)
            Me.btnCancelar.TabIndex = 7
            '
            'txtIntendente
            '
            Me.txtIntendente.BindearPropiedadControl = "Text"
            Me.txtIntendente.BindearPropiedadEntidad = "NombreMotivoQuiebre"
            Me.txtIntendente.ForeColorFocus = System.Drawing.Color.Red
            Me.txtIntendente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
            Me.txtIntendente.Formato = ""
            Me.txtIntendente.IsDecimal = False
            Me.txtIntendente.IsNumber = False
            Me.txtIntendente.IsPK = False
            Me.txtIntendente.IsRequired = False
            Me.txtIntendente.Key = ""
            Me.txtIntendente.LabelAsoc = Me.lblIntendente
            Me.txtIntendente.Location = New System.Drawing.Point(97, 52)
            Me.txtIntendente.MaxLength = 40
            Me.txtIntendente.Name = "txtIntendente"
            Me.txtIntendente.Size = New System.Drawing.Size(224, 20)
            Me.txtIntendente.TabIndex = 2
            '
            'lblIntendente
            '
            Me.lblIntendente.AutoSize = True
            Me.lblIntendente.Location = New System.Drawing.Point(63, 55)
            Me.lblIntendente.Name = "lblIntendente"
            Me.lblIntendente.Size = New System.Drawing.Size(28, 13)
            Me.lblIntendente.TabIndex = 3
            Me.lblIntendente.Text = "Tipo"
            '
            'txtId
            '
            Me.txtId.BindearPropiedadControl = "Text"
            Me.txtId.BindearPropiedadEntidad = "IdMotivoQuiebre"
            Me.txtId.ForeColorFocus = System.Drawing.Color.Red
            Me.txtId.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
            Me.txtId.Formato = ""
            Me.txtId.IsDecimal = False
            Me.txtId.IsNumber = True
            Me.txtId.IsPK = True
            Me.txtId.IsRequired = False
            Me.txtId.Key = ""
            Me.txtId.LabelAsoc = Me.lblId
            Me.txtId.Location = New System.Drawing.Point(97, 26)
            Me.txtId.MaxLength = 9
            Me.txtId.Name = "txtId"
            Me.txtId.Size = New System.Drawing.Size(75, 20)
            Me.txtId.TabIndex = 0
            Me.txtId.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'lblId
            '
            Me.lblId.AutoSize = True
            Me.lblId.Location = New System.Drawing.Point(51, 29)
            Me.lblId.Name = "lblId"
            Me.lblId.Size = New System.Drawing.Size(40, 13)
            Me.lblId.TabIndex = 1
            Me.lblId.Text = "Codigo"
            '
            'lblDiasAlerta
            '
            Me.lblDiasAlerta.AutoSize = True
            Me.lblDiasAlerta.Location = New System.Drawing.Point(18, 81)
            Me.lblDiasAlerta.Name = "lblDiasAlerta"
            Me.lblDiasAlerta.Size = New System.Drawing.Size(73, 13)
            Me.lblDiasAlerta.TabIndex = 5
            Me.lblDiasAlerta.Text = "Dias de Alerta"
            '
            'txtDiasAlerta
            '
            Me.txtDiasAlerta.BindearPropiedadControl = "Text"
            Me.txtDiasAlerta.BindearPropiedadEntidad = "DiasAlerta"
            Me.txtDiasAlerta.ForeColorFocus = System.Drawing.Color.Red
            Me.txtDiasAlerta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
            Me.txtDiasAlerta.Formato = ""
            Me.txtDiasAlerta.IsDecimal = False
            Me.txtDiasAlerta.IsNumber = True
            Me.txtDiasAlerta.IsPK = False
            Me.txtDiasAlerta.IsRequired = True
            Me.txtDiasAlerta.Key = ""
            Me.txtDiasAlerta.LabelAsoc = Me.lblDiasAlerta
            Me.txtDiasAlerta.Location = New System.Drawing.Point(97, 77)
            Me.txtDiasAlerta.MaxLength = 9
            Me.txtDiasAlerta.Name = "txtDiasAlerta"
            Me.txtDiasAlerta.Size = New System.Drawing.Size(50, 20)
            Me.txtDiasAlerta.TabIndex = 4
            Me.txtDiasAlerta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'MotivosQuiebresDetalle
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(343, 148)
            Me.Controls.Add(Me.txtDiasAlerta)
            Me.Controls.Add(Me.lblDiasAlerta)
            Me.Controls.Add(Me.txtIntendente)
            Me.Controls.Add(Me.lblIntendente)
            Me.Controls.Add(Me.txtId)
            Me.Controls.Add(Me.lblId)
            Me.Name = "MotivosQuiebresDetalle"
            Me.Text = "Motivos de Quiebres de Promesas de Pagos"
            Me.Controls.SetChildIndex(Me.btnCancelar, 0)
            Me.Controls.SetChildIndex(Me.btnAceptar, 0)
            Me.Controls.SetChildIndex(Me.lblId, 0)
            Me.Controls.SetChildIndex(Me.txtId, 0)
            Me.Controls.SetChildIndex(Me.lblIntendente, 0)
            Me.Controls.SetChildIndex(Me.txtIntendente, 0)
            Me.Controls.SetChildIndex(Me.lblDiasAlerta, 0)
            Me.Controls.SetChildIndex(Me.txtDiasAlerta, 0)
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents txtIntendente As Brivitia.Controles.TextBox
        Friend WithEvents lblIntendente As Brivitia.Controles.Label
        Friend WithEvents txtId As Brivitia.Controles.TextBox
        Friend WithEvents lblId As Brivitia.Controles.Label
        Friend WithEvents lblDiasAlerta As Brivitia.Controles.Label
        Friend WithEvents txtDiasAlerta As Brivitia.Controles.TextBox
    End Class
End Namespace
