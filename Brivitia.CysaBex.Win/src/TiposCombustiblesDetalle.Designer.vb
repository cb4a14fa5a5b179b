<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposCombustiblesDetalle
    Inherits BaseDetalle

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
        Me.lblDescripcionTipoCombustible = New Brivitia.Controles.Label
        Me.txtDescripcionTipoCombustible = New Brivitia.Controles.TextBox
        Me.lblIdTipoCombustible = New Brivitia.Controles.Label
        Me.txtIdTipoCombustible = New Brivitia.Controles.TextBox
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(223, 74)
        Me.btnAceptar.TabIndex = 4
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(316, 74)
        Me.btnCancelar.TabIndex = 5
        '
        'lblDescripcionTipoCombustible
        '
        Me.lblDescripcionTipoCombustible.AutoSize = True
        Me.lblDescripcionTipoCombustible.LabelAsoc = Nothing
        Me.lblDescripcionTipoCombustible.Location = New System.Drawing.Point(27, 46)
        Me.lblDescripcionTipoCombustible.Name = "lblDescripcionTipoCombustible"
        Me.lblDescripcionTipoCombustible.Size = New System.Drawing.Size(63, 13)
        Me.lblDescripcionTipoCombustible.TabIndex = 2
        Me.lblDescripcionTipoCombustible.Text = "Descripción"
        '
        'txtDescripcionTipoCombustible
        '
        Me.txtDescripcionTipoCombustible.BindearPropiedadControl = "Text"
        Me.txtDescripcionTipoCombustible.BindearPropiedadEntidad = "descripcionTipoCombustible"
        Me.txtDescripcionTipoCombustible.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDescripcionTipoCombustible.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDescripcionTipoCombustible.Formato = ""
        Me.txtDescripcionTipoCombustible.IsDecimal = False
        Me.txtDescripcionTipoCombustible.IsNumber = False
        Me.txtDescripcionTipoCombustible.IsPK = False
        Me.txtDescripcionTipoCombustible.IsRequired = True
        Me.txtDescripcionTipoCombustible.Key = ""
        Me.txtDescripcionTipoCombustible.LabelAsoc = Me.lblDescripcionTipoCombustible
        Me.txtDescripcionTipoCombustible.Location = New System.Drawing.Point(110, 42)
        Me.txtDescripcionTipoCombustible.MaxLength = 30
        Me.txtDescripcionTipoCombustible.Name = "txtDescripcionTipoCombustible"
        Me.txtDescripcionTipoCombustible.Size = New System.Drawing.Size(203, 20)
        Me.txtDescripcionTipoCombustible.TabIndex = 3
        '
        'lblIdTipoCombustible
        '
        Me.lblIdTipoCombustible.AutoSize = True
        Me.lblIdTipoCombustible.LabelAsoc = Nothing
        Me.lblIdTipoCombustible.Location = New System.Drawing.Point(27, 18)
        Me.lblIdTipoCombustible.Name = "lblIdTipoCombustible"
        Me.lblIdTipoCombustible.Size = New System.Drawing.Size(40, 13)
        Me.lblIdTipoCombustible.TabIndex = 0
        Me.lblIdTipoCombustible.Text = "Codigo"
        '
        'txtIdTipoCombustible
        '
        Me.txtIdTipoCombustible.BindearPropiedadControl = "Text"
        Me.txtIdTipoCombustible.BindearPropiedadEntidad = "idTipoCombustible"
        Me.txtIdTipoCombustible.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdTipoCombustible.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdTipoCombustible.Formato = ""
        Me.txtIdTipoCombustible.IsDecimal = False
        Me.txtIdTipoCombustible.IsNumber = True
        Me.txtIdTipoCombustible.IsPK = True
        Me.txtIdTipoCombustible.IsRequired = True
        Me.txtIdTipoCombustible.Key = ""
        Me.txtIdTipoCombustible.LabelAsoc = Me.lblIdTipoCombustible
        Me.txtIdTipoCombustible.Location = New System.Drawing.Point(110, 14)
        Me.txtIdTipoCombustible.MaxLength = 2
        Me.txtIdTipoCombustible.Name = "txtIdTipoCombustible"
        Me.txtIdTipoCombustible.Size = New System.Drawing.Size(30, 20)
        Me.txtIdTipoCombustible.TabIndex = 1
        '
        'TiposCombustiblesDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 110)
        Me.Controls.Add(Me.lblDescripcionTipoCombustible)
        Me.Controls.Add(Me.txtDescripcionTipoCombustible)
        Me.Controls.Add(Me.lblIdTipoCombustible)
        Me.Controls.Add(Me.txtIdTipoCombustible)
        Me.Name = "TiposCombustiblesDetalle"
        Me.Text = "CombustiblesDetalle"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtIdTipoCombustible, 0)
        Me.Controls.SetChildIndex(Me.lblIdTipoCombustible, 0)
        Me.Controls.SetChildIndex(Me.txtDescripcionTipoCombustible, 0)
        Me.Controls.SetChildIndex(Me.lblDescripcionTipoCombustible, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDescripcionTipoCombustible As Brivitia.Controles.Label
    Friend WithEvents txtDescripcionTipoCombustible As Brivitia.Controles.TextBox
    Friend WithEvents lblIdTipoCombustible As Brivitia.Controles.Label
    Friend WithEvents txtIdTipoCombustible As Brivitia.Controles.TextBox
End Class
