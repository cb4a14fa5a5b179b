Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MotivosIngresoDetalle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MotivosIngresoDetalle))
        Me.txtIdMotivoIngreso = New Brivitia.Controles.TextBox()
        Me.lblIdMarcaVehiculo = New Brivitia.Controles.Label()
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog()
        Me.lblNombreMarcaVehiculo = New Brivitia.Controles.Label()
        Me.txtNombreMotivoIngreso = New Brivitia.Controles.TextBox()
        Me.chbSolicitaEmpleado = New Brivitia.Controles.CheckBox()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(218, 120)
        Me.btnAceptar.TabIndex = 2
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(304, 120)
        Me.btnCancelar.TabIndex = 3
        '
        'txtIdMotivoIngreso
        '
        Me.txtIdMotivoIngreso.BindearPropiedadControl = "Text"
        Me.txtIdMotivoIngreso.BindearPropiedadEntidad = "IdMotivoIngreso"
        Me.txtIdMotivoIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdMotivoIngreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdMotivoIngreso.Formato = ""
        Me.txtIdMotivoIngreso.IsDecimal = False
        Me.txtIdMotivoIngreso.IsNumber = True
        Me.txtIdMotivoIngreso.IsPK = True
        Me.txtIdMotivoIngreso.IsRequired = True
        Me.txtIdMotivoIngreso.Key = ""
        Me.txtIdMotivoIngreso.LabelAsoc = Me.lblIdMarcaVehiculo
        Me.txtIdMotivoIngreso.Location = New System.Drawing.Point(87, 18)
        Me.txtIdMotivoIngreso.MaxLength = 5
        Me.txtIdMotivoIngreso.Name = "txtIdMotivoIngreso"
        Me.txtIdMotivoIngreso.Size = New System.Drawing.Size(84, 20)
        Me.txtIdMotivoIngreso.TabIndex = 0
        Me.txtIdMotivoIngreso.Text = "0"
        Me.txtIdMotivoIngreso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIdMarcaVehiculo
        '
        Me.lblIdMarcaVehiculo.AutoSize = True
        Me.lblIdMarcaVehiculo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblIdMarcaVehiculo.Location = New System.Drawing.Point(18, 21)
        Me.lblIdMarcaVehiculo.Name = "lblIdMarcaVehiculo"
        Me.lblIdMarcaVehiculo.Size = New System.Drawing.Size(44, 13)
        Me.lblIdMarcaVehiculo.TabIndex = 5
        Me.lblIdMarcaVehiculo.Text = "Numero"
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "jpg files|*.jpg"
        '
        'lblNombreMarcaVehiculo
        '
        Me.lblNombreMarcaVehiculo.AutoSize = True
        Me.lblNombreMarcaVehiculo.Location = New System.Drawing.Point(18, 50)
        Me.lblNombreMarcaVehiculo.Name = "lblNombreMarcaVehiculo"
        Me.lblNombreMarcaVehiculo.Size = New System.Drawing.Size(63, 13)
        Me.lblNombreMarcaVehiculo.TabIndex = 8
        Me.lblNombreMarcaVehiculo.Text = "Descripcion"
        '
        'txtNombreMotivoIngreso
        '
        Me.txtNombreMotivoIngreso.BindearPropiedadControl = "Text"
        Me.txtNombreMotivoIngreso.BindearPropiedadEntidad = "NombreMotivoIngreso"
        Me.txtNombreMotivoIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreMotivoIngreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreMotivoIngreso.Formato = ""
        Me.txtNombreMotivoIngreso.IsDecimal = False
        Me.txtNombreMotivoIngreso.IsNumber = False
        Me.txtNombreMotivoIngreso.IsPK = False
        Me.txtNombreMotivoIngreso.IsRequired = True
        Me.txtNombreMotivoIngreso.Key = ""
        Me.txtNombreMotivoIngreso.LabelAsoc = Me.lblNombreMarcaVehiculo
        Me.txtNombreMotivoIngreso.Location = New System.Drawing.Point(87, 47)
        Me.txtNombreMotivoIngreso.MaxLength = 50
        Me.txtNombreMotivoIngreso.Name = "txtNombreMotivoIngreso"
        Me.txtNombreMotivoIngreso.Size = New System.Drawing.Size(297, 20)
        Me.txtNombreMotivoIngreso.TabIndex = 1
        '
        'chbSolicitaEmpleado
        '
        Me.chbSolicitaEmpleado.AutoSize = True
        Me.chbSolicitaEmpleado.BindearPropiedadControl = "Checked"
        Me.chbSolicitaEmpleado.BindearPropiedadEntidad = "SolicitaEmpleado"
        Me.chbSolicitaEmpleado.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSolicitaEmpleado.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSolicitaEmpleado.IsPK = False
        Me.chbSolicitaEmpleado.IsRequired = False
        Me.chbSolicitaEmpleado.Key = Nothing
        Me.chbSolicitaEmpleado.LabelAsoc = Nothing
        Me.chbSolicitaEmpleado.Location = New System.Drawing.Point(87, 87)
        Me.chbSolicitaEmpleado.Name = "chbSolicitaEmpleado"
        Me.chbSolicitaEmpleado.Size = New System.Drawing.Size(110, 17)
        Me.chbSolicitaEmpleado.TabIndex = 10
        Me.chbSolicitaEmpleado.Text = "Solicita Empleado"
        Me.chbSolicitaEmpleado.UseVisualStyleBackColor = True
        '
        'MotivosIngresoDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(397, 155)
        Me.Controls.Add(Me.chbSolicitaEmpleado)
        Me.Controls.Add(Me.lblNombreMarcaVehiculo)
        Me.Controls.Add(Me.txtNombreMotivoIngreso)
        Me.Controls.Add(Me.lblIdMarcaVehiculo)
        Me.Controls.Add(Me.txtIdMotivoIngreso)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MotivosIngresoDetalle"
        Me.Text = "Motivo de Ingreso"
        Me.Controls.SetChildIndex(Me.txtIdMotivoIngreso, 0)
        Me.Controls.SetChildIndex(Me.lblIdMarcaVehiculo, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtNombreMotivoIngreso, 0)
        Me.Controls.SetChildIndex(Me.lblNombreMarcaVehiculo, 0)
        Me.Controls.SetChildIndex(Me.chbSolicitaEmpleado, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIdMotivoIngreso As Brivitia.Controles.TextBox
    Friend WithEvents lblIdMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents ofdArchivos As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblNombreMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtNombreMotivoIngreso As Brivitia.Controles.TextBox
    Friend WithEvents chbSolicitaEmpleado As Brivitia.Controles.CheckBox

End Class
End Namespace
