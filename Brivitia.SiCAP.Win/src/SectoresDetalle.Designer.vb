Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SectoresDetalle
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SectoresDetalle))
		Me.txtIdSector = New Brivitia.Controles.TextBox
		Me.lblIdSector = New Brivitia.Controles.Label
		Me.lblNombreSector = New Brivitia.Controles.Label
		Me.txtNombreSector = New Brivitia.Controles.TextBox
		Me.SuspendLayout()
		'
		'btnAceptar
		'
		Me.btnAceptar.Location = New System.Drawing.Point(223, 86)
		Me.btnAceptar.TabIndex = 2
		'
		'btnCancelar
		'
		Me.btnCancelar.Location = New System.Drawing.Point(309, 86)
		Me.btnCancelar.TabIndex = 3
		'
		'txtIdSector
		'
		Me.txtIdSector.BindearPropiedadControl = "Text"
		Me.txtIdSector.BindearPropiedadEntidad = "IdSector"
		Me.txtIdSector.ForeColorFocus = System.Drawing.Color.Red
		Me.txtIdSector.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtIdSector.Formato = ""
		Me.txtIdSector.IsDecimal = False
		Me.txtIdSector.IsNumber = False
		Me.txtIdSector.IsPK = True
		Me.txtIdSector.IsRequired = True
		Me.txtIdSector.Key = ""
		Me.txtIdSector.LabelAsoc = Me.lblIdSector
		Me.txtIdSector.Location = New System.Drawing.Point(91, 16)
		Me.txtIdSector.MaxLength = 10
		Me.txtIdSector.Name = "txtIdSector"
		Me.txtIdSector.Size = New System.Drawing.Size(105, 20)
		Me.txtIdSector.TabIndex = 0
		'
		'lblIdSector
		'
		Me.lblIdSector.AutoSize = True
		Me.lblIdSector.Location = New System.Drawing.Point(24, 19)
		Me.lblIdSector.Name = "lblIdSector"
		Me.lblIdSector.Size = New System.Drawing.Size(38, 13)
		Me.lblIdSector.TabIndex = 5
		Me.lblIdSector.Text = "Sector"
		'
		'lblNombreSector
		'
		Me.lblNombreSector.AutoSize = True
		Me.lblNombreSector.Location = New System.Drawing.Point(24, 48)
		Me.lblNombreSector.Name = "lblNombreSector"
		Me.lblNombreSector.Size = New System.Drawing.Size(63, 13)
		Me.lblNombreSector.TabIndex = 6
		Me.lblNombreSector.Text = "Descripcion"
		'
		'txtNombreSector
		'
		Me.txtNombreSector.BindearPropiedadControl = "Text"
		Me.txtNombreSector.BindearPropiedadEntidad = "NombreSector"
		Me.txtNombreSector.ForeColorFocus = System.Drawing.Color.Red
		Me.txtNombreSector.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtNombreSector.Formato = ""
		Me.txtNombreSector.IsDecimal = False
		Me.txtNombreSector.IsNumber = False
		Me.txtNombreSector.IsPK = False
		Me.txtNombreSector.IsRequired = True
		Me.txtNombreSector.Key = ""
		Me.txtNombreSector.LabelAsoc = Me.lblNombreSector
		Me.txtNombreSector.Location = New System.Drawing.Point(91, 44)
		Me.txtNombreSector.MaxLength = 50
		Me.txtNombreSector.Name = "txtNombreSector"
		Me.txtNombreSector.Size = New System.Drawing.Size(297, 20)
		Me.txtNombreSector.TabIndex = 1
		'
		'SectoresDetalle
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(398, 121)
		Me.Controls.Add(Me.lblNombreSector)
		Me.Controls.Add(Me.txtNombreSector)
		Me.Controls.Add(Me.lblIdSector)
		Me.Controls.Add(Me.txtIdSector)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "SectoresDetalle"
		Me.Text = "Sector"
		Me.Controls.SetChildIndex(Me.txtIdSector, 0)
		Me.Controls.SetChildIndex(Me.lblIdSector, 0)
		Me.Controls.SetChildIndex(Me.btnCancelar, 0)
		Me.Controls.SetChildIndex(Me.btnAceptar, 0)
		Me.Controls.SetChildIndex(Me.txtNombreSector, 0)
		Me.Controls.SetChildIndex(Me.lblNombreSector, 0)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents txtIdSector As Brivitia.Controles.TextBox
    Friend WithEvents lblIdSector As Brivitia.Controles.Label
    Friend WithEvents lblNombreSector As Brivitia.Controles.Label
    Friend WithEvents txtNombreSector As Brivitia.Controles.TextBox
End Class
End Namespace
