<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucNovedadesClienteEmbarcaciones
    Inherits Brivitia.Win.ucNovedades

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCodigoEmbarcacion = New Brivitia.Controles.Label()
        Me.lblNombreEmbarcacion = New Brivitia.Controles.Label()
        Me.bscNombreEmbarcacion = New Brivitia.Controles.Buscador2()
        Me.bscCodigoEmbarcacion = New Brivitia.Controles.Buscador2()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblCodigoEmbarcacion)
        Me.GroupBox1.Controls.Add(Me.lblNombreEmbarcacion)
        Me.GroupBox1.Controls.Add(Me.bscNombreEmbarcacion)
        Me.GroupBox1.Controls.Add(Me.bscCodigoEmbarcacion)
        Me.GroupBox1.Size = New System.Drawing.Size(385, 64)
        Me.GroupBox1.Text = "Embarcación"
        '
        'lblCodigoEmbarcacion
        '
        Me.lblCodigoEmbarcacion.AutoSize = True
        Me.lblCodigoEmbarcacion.LabelAsoc = Nothing
        Me.lblCodigoEmbarcacion.Location = New System.Drawing.Point(6, 16)
        Me.lblCodigoEmbarcacion.Name = "lblCodigoEmbarcacion"
        Me.lblCodigoEmbarcacion.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoEmbarcacion.TabIndex = 27
        Me.lblCodigoEmbarcacion.Text = "Codigo"
        '
        'lblNombreEmbarcacion
        '
        Me.lblNombreEmbarcacion.AutoSize = True
        Me.lblNombreEmbarcacion.LabelAsoc = Nothing
        Me.lblNombreEmbarcacion.Location = New System.Drawing.Point(145, 16)
        Me.lblNombreEmbarcacion.Name = "lblNombreEmbarcacion"
        Me.lblNombreEmbarcacion.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreEmbarcacion.TabIndex = 28
        Me.lblNombreEmbarcacion.Text = "Nombre"
        '
        'bscNombreEmbarcacion
        '
        Me.bscNombreEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscNombreEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscNombreEmbarcacion.Datos = Nothing
        Me.bscNombreEmbarcacion.FilaDevuelta = Nothing
        Me.bscNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreEmbarcacion.IsDecimal = False
        Me.bscNombreEmbarcacion.IsNumber = False
        Me.bscNombreEmbarcacion.IsPK = False
        Me.bscNombreEmbarcacion.IsRequired = False
        Me.bscNombreEmbarcacion.Key = ""
        Me.bscNombreEmbarcacion.LabelAsoc = Me.lblNombreEmbarcacion
        Me.bscNombreEmbarcacion.Location = New System.Drawing.Point(145, 32)
        Me.bscNombreEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreEmbarcacion.MaxLengh = "32767"
        Me.bscNombreEmbarcacion.Name = "bscNombreEmbarcacion"
        Me.bscNombreEmbarcacion.Permitido = True
        Me.bscNombreEmbarcacion.Selecciono = False
        Me.bscNombreEmbarcacion.Size = New System.Drawing.Size(234, 23)
        Me.bscNombreEmbarcacion.TabIndex = 26
        '
        'bscCodigoEmbarcacion
        '
        Me.bscCodigoEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscCodigoEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscCodigoEmbarcacion.Datos = Nothing
        Me.bscCodigoEmbarcacion.FilaDevuelta = Nothing
        Me.bscCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscCodigoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoEmbarcacion.IsDecimal = False
        Me.bscCodigoEmbarcacion.IsNumber = False
        Me.bscCodigoEmbarcacion.IsPK = False
        Me.bscCodigoEmbarcacion.IsRequired = False
        Me.bscCodigoEmbarcacion.Key = ""
        Me.bscCodigoEmbarcacion.LabelAsoc = Me.lblCodigoEmbarcacion
        Me.bscCodigoEmbarcacion.Location = New System.Drawing.Point(6, 32)
        Me.bscCodigoEmbarcacion.MaxLengh = "32767"
        Me.bscCodigoEmbarcacion.Name = "bscCodigoEmbarcacion"
        Me.bscCodigoEmbarcacion.Permitido = True
        Me.bscCodigoEmbarcacion.Selecciono = False
        Me.bscCodigoEmbarcacion.Size = New System.Drawing.Size(133, 23)
        Me.bscCodigoEmbarcacion.TabIndex = 25
        '
        'ucNovedadesClienteEmbarcaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "ucNovedadesClienteEmbarcaciones"
        Me.Size = New System.Drawing.Size(385, 64)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblCodigoEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents lblNombreEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents bscNombreEmbarcacion As Brivitia.Controles.Buscador2
    Friend WithEvents bscCodigoEmbarcacion As Brivitia.Controles.Buscador2
End Class
