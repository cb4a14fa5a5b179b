Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ABMTipoCanchaDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblNombreTipoCancha = New Brivitia.Controles.Label()
        Me.txtNombreTipoCancha = New Brivitia.Controles.TextBox()
        Me.lblCodigo = New Brivitia.Controles.Label()
        Me.txtidTipoCancha = New Brivitia.Controles.TextBox()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(201, 97)
        Me.btnAceptar.TabIndex = 4
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(287, 97)
        Me.btnCancelar.TabIndex = 5
        '
        'lblNombreTipoCancha
        '
        Me.lblNombreTipoCancha.AutoSize = True
        Me.lblNombreTipoCancha.Location = New System.Drawing.Point(22, 50)
        Me.lblNombreTipoCancha.Name = "lblNombreTipoCancha"
        Me.lblNombreTipoCancha.Size = New System.Drawing.Size(63, 13)
        Me.lblNombreTipoCancha.TabIndex = 2
        Me.lblNombreTipoCancha.Text = "Descripción"
        '
        'txtNombreTipoCancha
        '
        Me.txtNombreTipoCancha.BindearPropiedadControl = "Text"
        Me.txtNombreTipoCancha.BindearPropiedadEntidad = "NombreTipoCancha"
        Me.txtNombreTipoCancha.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreTipoCancha.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreTipoCancha.Formato = ""
        Me.txtNombreTipoCancha.IsDecimal = False
        Me.txtNombreTipoCancha.IsNumber = False
        Me.txtNombreTipoCancha.IsPK = False
        Me.txtNombreTipoCancha.IsRequired = True
        Me.txtNombreTipoCancha.Key = ""
        Me.txtNombreTipoCancha.LabelAsoc = Me.lblNombreTipoCancha
        Me.txtNombreTipoCancha.Location = New System.Drawing.Point(94, 46)
        Me.txtNombreTipoCancha.MaxLength = 50
        Me.txtNombreTipoCancha.Name = "txtNombreTipoCancha"
        Me.txtNombreTipoCancha.Size = New System.Drawing.Size(273, 20)
        Me.txtNombreTipoCancha.TabIndex = 3
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.Location = New System.Drawing.Point(22, 24)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigo.TabIndex = 0
        Me.lblCodigo.Text = "Código"
        '
        'txtidTipoCancha
        '
        Me.txtidTipoCancha.BindearPropiedadControl = "Text"
        Me.txtidTipoCancha.BindearPropiedadEntidad = "IdTipoCancha"
        Me.txtidTipoCancha.ForeColorFocus = System.Drawing.Color.Red
        Me.txtidTipoCancha.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtidTipoCancha.Formato = ""
        Me.txtidTipoCancha.IsDecimal = False
        Me.txtidTipoCancha.IsNumber = True
        Me.txtidTipoCancha.IsPK = True
        Me.txtidTipoCancha.IsRequired = True
        Me.txtidTipoCancha.Key = ""
        Me.txtidTipoCancha.LabelAsoc = Me.lblCodigo
        Me.txtidTipoCancha.Location = New System.Drawing.Point(94, 20)
        Me.txtidTipoCancha.MaxLength = 2
        Me.txtidTipoCancha.Name = "txtidTipoCancha"
        Me.txtidTipoCancha.Size = New System.Drawing.Size(79, 20)
        Me.txtidTipoCancha.TabIndex = 1
        '
        'ABMTipoCanchaDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(379, 139)
        Me.Controls.Add(Me.lblNombreTipoCancha)
        Me.Controls.Add(Me.txtNombreTipoCancha)
        Me.Controls.Add(Me.lblCodigo)
        Me.Controls.Add(Me.txtidTipoCancha)
        Me.Name = "ABMTipoCanchaDetalle"
        Me.Text = "Tipo de Cancha"
        Me.Controls.SetChildIndex(Me.txtidTipoCancha, 0)
        Me.Controls.SetChildIndex(Me.lblCodigo, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.txtNombreTipoCancha, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.lblNombreTipoCancha, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombreTipoCancha As Brivitia.Controles.Label
    Friend WithEvents txtNombreTipoCancha As Brivitia.Controles.TextBox
    Friend WithEvents lblCodigo As Brivitia.Controles.Label
    Friend WithEvents txtidTipoCancha As Brivitia.Controles.TextBox
End Class
End Namespace
