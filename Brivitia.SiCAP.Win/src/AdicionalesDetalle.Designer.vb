Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdicionalesDetalle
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdicionalesDetalle))
		Me.txtIdAdicional = New Brivitia.Controles.TextBox
		Me.lblIdAdicional = New Brivitia.Controles.Label
		Me.txtNombreAdicional = New Brivitia.Controles.TextBox
		Me.lblNombreAdicional = New Brivitia.Controles.Label
		Me.txtMonto = New Brivitia.Controles.TextBox
		Me.lblMonto = New Brivitia.Controles.Label
		Me.txtCantidadMeses = New Brivitia.Controles.TextBox
		Me.lblCantidadMeses = New Brivitia.Controles.Label
		Me.txtCantidadCuotas = New Brivitia.Controles.TextBox
		Me.lblCantidadCuotas = New Brivitia.Controles.Label
		Me.chbModificaImporte = New Brivitia.Controles.CheckBox
		Me.chbImprimeVoucher = New Brivitia.Controles.CheckBox
		Me.chbActivo = New Brivitia.Controles.CheckBox
		Me.SuspendLayout()
		'
		'btnAceptar
		'
		Me.btnAceptar.Location = New System.Drawing.Point(223, 250)
		Me.btnAceptar.TabIndex = 40
		'
		'btnCancelar
		'
		Me.btnCancelar.Location = New System.Drawing.Point(309, 250)
		Me.btnCancelar.TabIndex = 41
		'
		'lblIdAdicional
		'
		Me.lblIdAdicional.AutoSize = True
		Me.lblIdAdicional.Location = New System.Drawing.Point(24, 19)
		Me.lblIdAdicional.Name = "lblIdAdicional"
		Me.lblIdAdicional.Size = New System.Drawing.Size(60, 13)
		Me.lblIdAdicional.TabIndex = 50
		Me.lblIdAdicional.Text = "Código"
		'
		'txtIdAdicional
		'
		Me.txtIdAdicional.BindearPropiedadControl = "Text"
		Me.txtIdAdicional.BindearPropiedadEntidad = "IdAdicional"
		Me.txtIdAdicional.ForeColorFocus = System.Drawing.Color.Red
		Me.txtIdAdicional.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtIdAdicional.Formato = ""
		Me.txtIdAdicional.IsDecimal = False
		Me.txtIdAdicional.IsNumber = True
		Me.txtIdAdicional.MaxLength = 9
		Me.txtIdAdicional.IsPK = True
		Me.txtIdAdicional.IsRequired = True
		Me.txtIdAdicional.Key = ""
		Me.txtIdAdicional.LabelAsoc = Me.lblIdAdicional
		Me.txtIdAdicional.Location = New System.Drawing.Point(130, 16)
		Me.txtIdAdicional.Name = "txtIdAdicional"
		Me.txtIdAdicional.Size = New System.Drawing.Size(105, 20)
		Me.txtIdAdicional.TabIndex = 0
		'
		'lblNombreAdicional
		'
		Me.lblNombreAdicional.AutoSize = True
		Me.lblNombreAdicional.Location = New System.Drawing.Point(24, 47)
		Me.lblNombreAdicional.Name = "lblNombreAdicional"
		Me.lblNombreAdicional.Size = New System.Drawing.Size(60, 13)
		Me.lblNombreAdicional.TabIndex = 51
		Me.lblNombreAdicional.Text = "Nombre"
		'
		'txtNombreAdicional
		'
		Me.txtNombreAdicional.BindearPropiedadControl = "Text"
		Me.txtNombreAdicional.BindearPropiedadEntidad = "NombreAdicional"
		Me.txtNombreAdicional.ForeColorFocus = System.Drawing.Color.Red
		Me.txtNombreAdicional.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtNombreAdicional.Formato = ""
		Me.txtNombreAdicional.IsDecimal = False
		Me.txtNombreAdicional.IsNumber = False
		Me.txtNombreAdicional.MaxLength = 100
		Me.txtNombreAdicional.IsPK = False
		Me.txtNombreAdicional.IsRequired = True
		Me.txtNombreAdicional.Key = ""
		Me.txtNombreAdicional.LabelAsoc = Me.lblNombreAdicional
		Me.txtNombreAdicional.Location = New System.Drawing.Point(130, 44)
		Me.txtNombreAdicional.Name = "txtNombreAdicional"
		Me.txtNombreAdicional.Size = New System.Drawing.Size(297, 20)
		Me.txtNombreAdicional.TabIndex = 1
		'
		'lblMonto
		'
		Me.lblMonto.AutoSize = True
		Me.lblMonto.Location = New System.Drawing.Point(24, 75)
		Me.lblMonto.Name = "lblMonto"
		Me.lblMonto.Size = New System.Drawing.Size(60, 13)
		Me.lblMonto.TabIndex = 52
		Me.lblMonto.Text = "Monto"
		'
		'txtMonto
		'
		Me.txtMonto.BindearPropiedadControl = "Text"
		Me.txtMonto.BindearPropiedadEntidad = "Monto"
		Me.txtMonto.ForeColorFocus = System.Drawing.Color.Red
		Me.txtMonto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtMonto.Formato = "N2"
		Me.txtMonto.IsDecimal = True
		Me.txtMonto.IsNumber = True
		Me.txtMonto.MaxLength = 15
		Me.txtMonto.IsPK = False
		Me.txtMonto.IsRequired = True
		Me.txtMonto.Key = ""
		Me.txtMonto.LabelAsoc = Me.lblMonto
		Me.txtMonto.Location = New System.Drawing.Point(130, 72)
		Me.txtMonto.Name = "txtMonto"
		Me.txtMonto.Size = New System.Drawing.Size(297, 20)
		Me.txtMonto.TabIndex = 2
		'
		'lblCantidadMeses
		'
		Me.lblCantidadMeses.AutoSize = True
		Me.lblCantidadMeses.Location = New System.Drawing.Point(24, 103)
		Me.lblCantidadMeses.Name = "lblCantidadMeses"
		Me.lblCantidadMeses.Size = New System.Drawing.Size(60, 13)
		Me.lblCantidadMeses.TabIndex = 53
		Me.lblCantidadMeses.Text = "Meses"
		'
		'txtCantidadMeses
		'
		Me.txtCantidadMeses.BindearPropiedadControl = "Text"
		Me.txtCantidadMeses.BindearPropiedadEntidad = "CantidadMeses"
		Me.txtCantidadMeses.ForeColorFocus = System.Drawing.Color.Red
		Me.txtCantidadMeses.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtCantidadMeses.Formato = ""
		Me.txtCantidadMeses.IsDecimal = False
		Me.txtCantidadMeses.IsNumber = True
		Me.txtCantidadMeses.MaxLength = 4
		Me.txtCantidadMeses.IsPK = False
		Me.txtCantidadMeses.IsRequired = False
		Me.txtCantidadMeses.Key = ""
		Me.txtCantidadMeses.LabelAsoc = Me.lblCantidadMeses
		Me.txtCantidadMeses.Location = New System.Drawing.Point(130, 100)
		Me.txtCantidadMeses.Name = "txtCantidadMeses"
		Me.txtCantidadMeses.Size = New System.Drawing.Size(105, 20)
		Me.txtCantidadMeses.TabIndex = 3
		'
		'lblCantidadCuotas
		'
		Me.lblCantidadCuotas.AutoSize = True
		Me.lblCantidadCuotas.Location = New System.Drawing.Point(24, 131)
		Me.lblCantidadCuotas.Name = "lblCantidadCuotas"
		Me.lblCantidadCuotas.Size = New System.Drawing.Size(60, 13)
		Me.lblCantidadCuotas.TabIndex = 54
		Me.lblCantidadCuotas.Text = "Cuotas"
		'
		'txtCantidadCuotas
		'
		Me.txtCantidadCuotas.BindearPropiedadControl = "Text"
		Me.txtCantidadCuotas.BindearPropiedadEntidad = "CantidadCuotas"
		Me.txtCantidadCuotas.ForeColorFocus = System.Drawing.Color.Red
		Me.txtCantidadCuotas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtCantidadCuotas.Formato = ""
		Me.txtCantidadCuotas.IsDecimal = False
		Me.txtCantidadCuotas.IsNumber = True
		Me.txtCantidadCuotas.MaxLength = 4
		Me.txtCantidadCuotas.IsPK = False
		Me.txtCantidadCuotas.IsRequired = False
		Me.txtCantidadCuotas.Key = ""
		Me.txtCantidadCuotas.LabelAsoc = Me.lblCantidadCuotas
		Me.txtCantidadCuotas.Location = New System.Drawing.Point(130, 128)
		Me.txtCantidadCuotas.Name = "txtCantidadCuotas"
		Me.txtCantidadCuotas.Size = New System.Drawing.Size(105, 20)
		Me.txtCantidadCuotas.TabIndex = 4
		'
		'chbModificaImporte
		'
		Me.chbModificaImporte.BindearPropiedadControl = "Checked"
		Me.chbModificaImporte.BindearPropiedadEntidad = "ModificaImporte"
		Me.chbModificaImporte.ForeColorFocus = System.Drawing.Color.Red
		Me.chbModificaImporte.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.chbModificaImporte.IsPK = False
		Me.chbModificaImporte.IsRequired = False
		Me.chbModificaImporte.Key = ""
		Me.chbModificaImporte.Text = "Modifica el importe por lote"
		Me.chbModificaImporte.UseVisualStyleBackColor = True
		Me.chbModificaImporte.Location = New System.Drawing.Point(24, 156)
		Me.chbModificaImporte.Name = "chbModificaImporte"
		Me.chbModificaImporte.Size = New System.Drawing.Size(200, 20)
		Me.chbModificaImporte.TabIndex = 5
		'
		'chbImprimeVoucher
		'
		Me.chbImprimeVoucher.BindearPropiedadControl = "Checked"
		Me.chbImprimeVoucher.BindearPropiedadEntidad = "ImprimeVoucher"
		Me.chbImprimeVoucher.ForeColorFocus = System.Drawing.Color.Red
		Me.chbImprimeVoucher.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.chbImprimeVoucher.IsPK = False
		Me.chbImprimeVoucher.IsRequired = False
		Me.chbImprimeVoucher.Key = ""
		Me.chbImprimeVoucher.Text = "Imprime voucher"
		Me.chbImprimeVoucher.UseVisualStyleBackColor = True
		Me.chbImprimeVoucher.Location = New System.Drawing.Point(24, 184)
		Me.chbImprimeVoucher.Name = "chbImprimeVoucher"
		Me.chbImprimeVoucher.Size = New System.Drawing.Size(200, 20)
		Me.chbImprimeVoucher.TabIndex = 6
		'
		'chbActivo
		'
		Me.chbActivo.BindearPropiedadControl = "Checked"
		Me.chbActivo.BindearPropiedadEntidad = "Activo"
		Me.chbActivo.ForeColorFocus = System.Drawing.Color.Red
		Me.chbActivo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.chbActivo.IsPK = False
		Me.chbActivo.IsRequired = False
		Me.chbActivo.Key = ""
		Me.chbActivo.Text = "Activo"
		Me.chbActivo.UseVisualStyleBackColor = True
		Me.chbActivo.Location = New System.Drawing.Point(24, 212)
		Me.chbActivo.Name = "chbActivo"
		Me.chbActivo.Size = New System.Drawing.Size(200, 20)
		Me.chbActivo.TabIndex = 7
		'
		'AdicionalesDetalle
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(440, 295)
		Me.Controls.Add(Me.lblIdAdicional)
		Me.Controls.Add(Me.txtIdAdicional)
		Me.Controls.Add(Me.lblNombreAdicional)
		Me.Controls.Add(Me.txtNombreAdicional)
		Me.Controls.Add(Me.lblMonto)
		Me.Controls.Add(Me.txtMonto)
		Me.Controls.Add(Me.lblCantidadMeses)
		Me.Controls.Add(Me.txtCantidadMeses)
		Me.Controls.Add(Me.lblCantidadCuotas)
		Me.Controls.Add(Me.txtCantidadCuotas)
		Me.Controls.Add(Me.chbModificaImporte)
		Me.Controls.Add(Me.chbImprimeVoucher)
		Me.Controls.Add(Me.chbActivo)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "AdicionalesDetalle"
		Me.Text = "Adicional"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents txtIdAdicional As Brivitia.Controles.TextBox
    Friend WithEvents lblIdAdicional As Brivitia.Controles.Label
    Friend WithEvents txtNombreAdicional As Brivitia.Controles.TextBox
    Friend WithEvents lblNombreAdicional As Brivitia.Controles.Label
    Friend WithEvents txtMonto As Brivitia.Controles.TextBox
    Friend WithEvents lblMonto As Brivitia.Controles.Label
    Friend WithEvents txtCantidadMeses As Brivitia.Controles.TextBox
    Friend WithEvents lblCantidadMeses As Brivitia.Controles.Label
    Friend WithEvents txtCantidadCuotas As Brivitia.Controles.TextBox
    Friend WithEvents lblCantidadCuotas As Brivitia.Controles.Label
    Friend WithEvents chbModificaImporte As Brivitia.Controles.CheckBox
    Friend WithEvents chbImprimeVoucher As Brivitia.Controles.CheckBox
    Friend WithEvents chbActivo As Brivitia.Controles.CheckBox

End Class
End Namespace
