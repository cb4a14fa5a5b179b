<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FamiliasDetalle
    Inherits Brivitia.BrasaVel.Win.BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FamiliasDetalle))
        Me.lblNombreFamilia = New Brivitia.Controles.Label()
        Me.txtNombreFamilia = New Brivitia.Controles.TextBox()
        Me.lblIdFamilia = New Brivitia.Controles.Label()
        Me.txtFamilia = New Brivitia.Controles.TextBox()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(145, 72)
        Me.btnAceptar.TabIndex = 2
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(241, 72)
        Me.btnCancelar.TabIndex = 3
        '
        'lblNombreFamilia
        '
        Me.lblNombreFamilia.AutoSize = True
        Me.lblNombreFamilia.Location = New System.Drawing.Point(10, 47)
        Me.lblNombreFamilia.Name = "lblNombreFamilia"
        Me.lblNombreFamilia.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreFamilia.TabIndex = 5
        Me.lblNombreFamilia.Text = "Nombre"
        '
        'txtNombreFamilia
        '
        Me.txtNombreFamilia.BindearPropiedadControl = "Text"
        Me.txtNombreFamilia.BindearPropiedadEntidad = "NombreFamilia"
        Me.txtNombreFamilia.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreFamilia.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreFamilia.Formato = ""
        Me.txtNombreFamilia.IsDecimal = False
        Me.txtNombreFamilia.IsNumber = False
        Me.txtNombreFamilia.IsPK = False
        Me.txtNombreFamilia.IsRequired = True
        Me.txtNombreFamilia.Key = ""
        Me.txtNombreFamilia.LabelAsoc = Me.lblNombreFamilia
        Me.txtNombreFamilia.Location = New System.Drawing.Point(56, 38)
        Me.txtNombreFamilia.MaxLength = 50
        Me.txtNombreFamilia.Name = "txtNombreFamilia"
        Me.txtNombreFamilia.Size = New System.Drawing.Size(275, 20)
        Me.txtNombreFamilia.TabIndex = 1
        '
        'lblIdFamilia
        '
        Me.lblIdFamilia.AutoSize = True
        Me.lblIdFamilia.Location = New System.Drawing.Point(14, 19)
        Me.lblIdFamilia.Name = "lblIdFamilia"
        Me.lblIdFamilia.Size = New System.Drawing.Size(40, 13)
        Me.lblIdFamilia.TabIndex = 4
        Me.lblIdFamilia.Text = "Código"
        '
        'txtFamilia
        '
        Me.txtFamilia.BindearPropiedadControl = "Text"
        Me.txtFamilia.BindearPropiedadEntidad = "IdFamilia"
        Me.txtFamilia.ForeColorFocus = System.Drawing.Color.Red
        Me.txtFamilia.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtFamilia.Formato = ""
        Me.txtFamilia.IsDecimal = False
        Me.txtFamilia.IsNumber = True
        Me.txtFamilia.IsPK = True
        Me.txtFamilia.IsRequired = True
        Me.txtFamilia.Key = ""
        Me.txtFamilia.LabelAsoc = Me.lblIdFamilia
        Me.txtFamilia.Location = New System.Drawing.Point(56, 12)
        Me.txtFamilia.MaxLength = 9
        Me.txtFamilia.Name = "txtFamilia"
        Me.txtFamilia.Size = New System.Drawing.Size(77, 20)
        Me.txtFamilia.TabIndex = 0
        Me.txtFamilia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FamiliasDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(341, 119)
        Me.Controls.Add(Me.lblNombreFamilia)
        Me.Controls.Add(Me.txtNombreFamilia)
        Me.Controls.Add(Me.lblIdFamilia)
        Me.Controls.Add(Me.txtFamilia)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FamiliasDetalle"
        Me.Text = "Familia"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtFamilia, 0)
        Me.Controls.SetChildIndex(Me.lblIdFamilia, 0)
        Me.Controls.SetChildIndex(Me.txtNombreFamilia, 0)
        Me.Controls.SetChildIndex(Me.lblNombreFamilia, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombreFamilia As Brivitia.Controles.Label
    Friend WithEvents txtNombreFamilia As Brivitia.Controles.TextBox
    Friend WithEvents lblIdFamilia As Brivitia.Controles.Label
    Friend WithEvents txtFamilia As Brivitia.Controles.TextBox
End Class
