Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposInfraccionesDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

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
        Me.lblNombreTipoInfraccion = New Brivitia.Controles.Label()
        Me.txtNombreTipoInfraccion = New Brivitia.Controles.TextBox()
        Me.lblIdTipoInfraccion = New Brivitia.Controles.Label()
        Me.txtIdTipoInfraccion = New Brivitia.Controles.TextBox()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(141, 91)
        Me.btnAceptar.TabIndex = 8
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(237, 91)
        Me.btnCancelar.TabIndex = 9
        '
        'lblNombreTipoInfraccion
        '
        Me.lblNombreTipoInfraccion.AutoSize = True
        Me.lblNombreTipoInfraccion.Location = New System.Drawing.Point(19, 58)
        Me.lblNombreTipoInfraccion.Name = "lblNombreTipoInfraccion"
        Me.lblNombreTipoInfraccion.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreTipoInfraccion.TabIndex = 3
        Me.lblNombreTipoInfraccion.Text = "Nombre"
        '
        'txtNombreTipoInfraccion
        '
        Me.txtNombreTipoInfraccion.BindearPropiedadControl = "Text"
        Me.txtNombreTipoInfraccion.BindearPropiedadEntidad = "NombreTipoInfraccion"
        Me.txtNombreTipoInfraccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreTipoInfraccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreTipoInfraccion.Formato = ""
        Me.txtNombreTipoInfraccion.IsDecimal = False
        Me.txtNombreTipoInfraccion.IsNumber = False
        Me.txtNombreTipoInfraccion.IsPK = False
        Me.txtNombreTipoInfraccion.IsRequired = True
        Me.txtNombreTipoInfraccion.Key = ""
        Me.txtNombreTipoInfraccion.LabelAsoc = Me.lblNombreTipoInfraccion
        Me.txtNombreTipoInfraccion.Location = New System.Drawing.Point(81, 55)
        Me.txtNombreTipoInfraccion.MaxLength = 30
        Me.txtNombreTipoInfraccion.Name = "txtNombreTipoInfraccion"
        Me.txtNombreTipoInfraccion.Size = New System.Drawing.Size(247, 20)
        Me.txtNombreTipoInfraccion.TabIndex = 2
        '
        'lblIdTipoInfraccion
        '
        Me.lblIdTipoInfraccion.AutoSize = True
        Me.lblIdTipoInfraccion.Location = New System.Drawing.Point(19, 32)
        Me.lblIdTipoInfraccion.Name = "lblIdTipoInfraccion"
        Me.lblIdTipoInfraccion.Size = New System.Drawing.Size(40, 13)
        Me.lblIdTipoInfraccion.TabIndex = 1
        Me.lblIdTipoInfraccion.Text = "Código"
        '
        'txtIdTipoInfraccion
        '
        Me.txtIdTipoInfraccion.BindearPropiedadControl = "Text"
        Me.txtIdTipoInfraccion.BindearPropiedadEntidad = "IdTipoInfraccion"
        Me.txtIdTipoInfraccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdTipoInfraccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdTipoInfraccion.Formato = ""
        Me.txtIdTipoInfraccion.IsDecimal = False
        Me.txtIdTipoInfraccion.IsNumber = True
        Me.txtIdTipoInfraccion.IsPK = True
        Me.txtIdTipoInfraccion.IsRequired = True
        Me.txtIdTipoInfraccion.Key = ""
        Me.txtIdTipoInfraccion.LabelAsoc = Me.lblIdTipoInfraccion
        Me.txtIdTipoInfraccion.Location = New System.Drawing.Point(81, 25)
        Me.txtIdTipoInfraccion.MaxLength = 4
        Me.txtIdTipoInfraccion.Name = "txtIdTipoInfraccion"
        Me.txtIdTipoInfraccion.Size = New System.Drawing.Size(55, 20)
        Me.txtIdTipoInfraccion.TabIndex = 0
        Me.txtIdTipoInfraccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TiposInfraccionesDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(343, 138)
        Me.Controls.Add(Me.lblNombreTipoInfraccion)
        Me.Controls.Add(Me.txtNombreTipoInfraccion)
        Me.Controls.Add(Me.lblIdTipoInfraccion)
        Me.Controls.Add(Me.txtIdTipoInfraccion)
        Me.Name = "TiposInfraccionesDetalle"
        Me.Text = "Tipo de Infraccion"
        Me.Controls.SetChildIndex(Me.txtIdTipoInfraccion, 0)
        Me.Controls.SetChildIndex(Me.lblIdTipoInfraccion, 0)
        Me.Controls.SetChildIndex(Me.txtNombreTipoInfraccion, 0)
        Me.Controls.SetChildIndex(Me.lblNombreTipoInfraccion, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombreTipoInfraccion As Brivitia.Controles.Label
    Friend WithEvents txtNombreTipoInfraccion As Brivitia.Controles.TextBox
    Friend WithEvents lblIdTipoInfraccion As Brivitia.Controles.Label
    Friend WithEvents txtIdTipoInfraccion As Brivitia.Controles.TextBox
End Class
End Namespace
