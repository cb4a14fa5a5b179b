Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MarcasVehiculosDetalle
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MarcasVehiculosDetalle))
		Me.txtIdMarcaVehiculo = New Brivitia.Controles.TextBox
		Me.lblIdMarcaVehiculo = New Brivitia.Controles.Label
		Me.txtNombreMarcaVehiculo = New Brivitia.Controles.TextBox
		Me.lblNombreMarcaVehiculo = New Brivitia.Controles.Label
		Me.SuspendLayout()
		'
		'btnAceptar
		'
		Me.btnAceptar.Location = New System.Drawing.Point(223, 82)
		Me.btnAceptar.TabIndex = 40
		'
		'btnCancelar
		'
		Me.btnCancelar.Location = New System.Drawing.Point(309, 82)
		Me.btnCancelar.TabIndex = 41
		'
		'lblIdMarcaVehiculo
		'
		Me.lblIdMarcaVehiculo.AutoSize = True
		Me.lblIdMarcaVehiculo.Location = New System.Drawing.Point(24, 19)
		Me.lblIdMarcaVehiculo.Name = "lblIdMarcaVehiculo"
		Me.lblIdMarcaVehiculo.Size = New System.Drawing.Size(60, 13)
		Me.lblIdMarcaVehiculo.TabIndex = 50
		Me.lblIdMarcaVehiculo.Text = "Número"
		'
		'txtIdMarcaVehiculo
		'
		Me.txtIdMarcaVehiculo.BindearPropiedadControl = "Text"
		Me.txtIdMarcaVehiculo.BindearPropiedadEntidad = "IdMarcaVehiculo"
		Me.txtIdMarcaVehiculo.ForeColorFocus = System.Drawing.Color.Red
		Me.txtIdMarcaVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtIdMarcaVehiculo.Formato = ""
		Me.txtIdMarcaVehiculo.IsDecimal = False
		Me.txtIdMarcaVehiculo.IsNumber = True
		Me.txtIdMarcaVehiculo.MaxLength = 9
		Me.txtIdMarcaVehiculo.IsPK = True
		Me.txtIdMarcaVehiculo.IsRequired = True
		Me.txtIdMarcaVehiculo.Key = ""
		Me.txtIdMarcaVehiculo.LabelAsoc = Me.lblIdMarcaVehiculo
		Me.txtIdMarcaVehiculo.Location = New System.Drawing.Point(130, 16)
		Me.txtIdMarcaVehiculo.Name = "txtIdMarcaVehiculo"
		Me.txtIdMarcaVehiculo.Size = New System.Drawing.Size(105, 20)
		Me.txtIdMarcaVehiculo.TabIndex = 0
		'
		'lblNombreMarcaVehiculo
		'
		Me.lblNombreMarcaVehiculo.AutoSize = True
		Me.lblNombreMarcaVehiculo.Location = New System.Drawing.Point(24, 47)
		Me.lblNombreMarcaVehiculo.Name = "lblNombreMarcaVehiculo"
		Me.lblNombreMarcaVehiculo.Size = New System.Drawing.Size(60, 13)
		Me.lblNombreMarcaVehiculo.TabIndex = 51
		Me.lblNombreMarcaVehiculo.Text = "Descripción"
		'
		'txtNombreMarcaVehiculo
		'
		Me.txtNombreMarcaVehiculo.BindearPropiedadControl = "Text"
		Me.txtNombreMarcaVehiculo.BindearPropiedadEntidad = "NombreMarcaVehiculo"
		Me.txtNombreMarcaVehiculo.ForeColorFocus = System.Drawing.Color.Red
		Me.txtNombreMarcaVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtNombreMarcaVehiculo.Formato = ""
		Me.txtNombreMarcaVehiculo.IsDecimal = False
		Me.txtNombreMarcaVehiculo.IsNumber = False
		Me.txtNombreMarcaVehiculo.MaxLength = 50
		Me.txtNombreMarcaVehiculo.IsPK = False
		Me.txtNombreMarcaVehiculo.IsRequired = True
		Me.txtNombreMarcaVehiculo.Key = ""
		Me.txtNombreMarcaVehiculo.LabelAsoc = Me.lblNombreMarcaVehiculo
		Me.txtNombreMarcaVehiculo.Location = New System.Drawing.Point(130, 44)
		Me.txtNombreMarcaVehiculo.Name = "txtNombreMarcaVehiculo"
		Me.txtNombreMarcaVehiculo.Size = New System.Drawing.Size(297, 20)
		Me.txtNombreMarcaVehiculo.TabIndex = 1
		'
		'MarcasVehiculosDetalle
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(440, 127)
		Me.Controls.Add(Me.lblIdMarcaVehiculo)
		Me.Controls.Add(Me.txtIdMarcaVehiculo)
		Me.Controls.Add(Me.lblNombreMarcaVehiculo)
		Me.Controls.Add(Me.txtNombreMarcaVehiculo)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "MarcasVehiculosDetalle"
		Me.Text = "Marca de Vehiculo"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents txtIdMarcaVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblIdMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtNombreMarcaVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblNombreMarcaVehiculo As Brivitia.Controles.Label

End Class
End Namespace
