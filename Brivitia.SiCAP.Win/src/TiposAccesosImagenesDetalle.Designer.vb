Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposAccesosImagenesDetalle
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TiposAccesosImagenesDetalle))
		Me.txtIdTipoAccesoImagen = New Brivitia.Controles.TextBox
		Me.lblIdTipoAccesoImagen = New Brivitia.Controles.Label
		Me.cmbTipoAcceso = New Brivitia.Controles.ComboBox
		Me.lblTipoAcceso = New Brivitia.Controles.Label
		Me.txtColorFuente = New Brivitia.Controles.TextBox
		Me.lblColorFuente = New Brivitia.Controles.Label
		Me.picFoto = New System.Windows.Forms.PictureBox
		Me.lblFoto = New Brivitia.Controles.Label
		Me.btnFoto = New System.Windows.Forms.Button
		Me.ofdFoto = New System.Windows.Forms.OpenFileDialog
		Me.SuspendLayout()
		'
		'btnFoto
		'
		Me.btnFoto.Location = New System.Drawing.Point(300, 100)
		Me.btnFoto.Name = "btnFoto"
		Me.btnFoto.Size = New System.Drawing.Size(90, 25)
		Me.btnFoto.TabIndex = 10
		Me.btnFoto.Text = "&Imagen..."
		'
		'ofdFoto
		'
		Me.ofdFoto.Filter = "Imágenes|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
		'
		'btnAceptar
		'
		Me.btnAceptar.Location = New System.Drawing.Point(223, 218)
		Me.btnAceptar.TabIndex = 40
		'
		'btnCancelar
		'
		Me.btnCancelar.Location = New System.Drawing.Point(309, 218)
		Me.btnCancelar.TabIndex = 41
		'
		'lblIdTipoAccesoImagen
		'
		Me.lblIdTipoAccesoImagen.AutoSize = True
		Me.lblIdTipoAccesoImagen.Location = New System.Drawing.Point(24, 19)
		Me.lblIdTipoAccesoImagen.Name = "lblIdTipoAccesoImagen"
		Me.lblIdTipoAccesoImagen.Size = New System.Drawing.Size(60, 13)
		Me.lblIdTipoAccesoImagen.TabIndex = 50
		Me.lblIdTipoAccesoImagen.Text = "Número"
		'
		'txtIdTipoAccesoImagen
		'
		Me.txtIdTipoAccesoImagen.BindearPropiedadControl = "Text"
		Me.txtIdTipoAccesoImagen.BindearPropiedadEntidad = "IdTipoAccesoImagen"
		Me.txtIdTipoAccesoImagen.ForeColorFocus = System.Drawing.Color.Red
		Me.txtIdTipoAccesoImagen.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtIdTipoAccesoImagen.Formato = ""
		Me.txtIdTipoAccesoImagen.IsDecimal = False
		Me.txtIdTipoAccesoImagen.IsNumber = True
		Me.txtIdTipoAccesoImagen.MaxLength = 9
		Me.txtIdTipoAccesoImagen.IsPK = True
		Me.txtIdTipoAccesoImagen.IsRequired = True
		Me.txtIdTipoAccesoImagen.Key = ""
		Me.txtIdTipoAccesoImagen.LabelAsoc = Me.lblIdTipoAccesoImagen
		Me.txtIdTipoAccesoImagen.Location = New System.Drawing.Point(130, 16)
		Me.txtIdTipoAccesoImagen.Name = "txtIdTipoAccesoImagen"
		Me.txtIdTipoAccesoImagen.Size = New System.Drawing.Size(105, 20)
		Me.txtIdTipoAccesoImagen.TabIndex = 0
		'
		'lblTipoAcceso
		'
		Me.lblTipoAcceso.AutoSize = True
		Me.lblTipoAcceso.Location = New System.Drawing.Point(24, 47)
		Me.lblTipoAcceso.Name = "lblTipoAcceso"
		Me.lblTipoAcceso.Size = New System.Drawing.Size(60, 13)
		Me.lblTipoAcceso.TabIndex = 51
		Me.lblTipoAcceso.Text = "Tipo de Acceso"
		'
		'cmbTipoAcceso
		'
		Me.cmbTipoAcceso.BindearPropiedadControl = "SelectedValue"
		Me.cmbTipoAcceso.BindearPropiedadEntidad = "IdTipoAcceso"
		Me.cmbTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
		Me.cmbTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.cmbTipoAcceso.IsPK = False
		Me.cmbTipoAcceso.IsRequired = True
		Me.cmbTipoAcceso.Key = ""
		Me.cmbTipoAcceso.LabelAsoc = Me.lblTipoAcceso
		Me.cmbTipoAcceso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbTipoAcceso.Location = New System.Drawing.Point(130, 44)
		Me.cmbTipoAcceso.Name = "cmbTipoAcceso"
		Me.cmbTipoAcceso.Size = New System.Drawing.Size(297, 20)
		Me.cmbTipoAcceso.TabIndex = 1
		'
		'lblColorFuente
		'
		Me.lblColorFuente.AutoSize = True
		Me.lblColorFuente.Location = New System.Drawing.Point(24, 75)
		Me.lblColorFuente.Name = "lblColorFuente"
		Me.lblColorFuente.Size = New System.Drawing.Size(60, 13)
		Me.lblColorFuente.TabIndex = 52
		Me.lblColorFuente.Text = "Color de letra"
		'
		'txtColorFuente
		'
		Me.txtColorFuente.BindearPropiedadControl = "Text"
		Me.txtColorFuente.BindearPropiedadEntidad = "ColorFuente"
		Me.txtColorFuente.ForeColorFocus = System.Drawing.Color.Red
		Me.txtColorFuente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtColorFuente.Formato = ""
		Me.txtColorFuente.IsDecimal = False
		Me.txtColorFuente.IsNumber = False
		Me.txtColorFuente.MaxLength = 50
		Me.txtColorFuente.IsPK = False
		Me.txtColorFuente.IsRequired = False
		Me.txtColorFuente.Key = ""
		Me.txtColorFuente.LabelAsoc = Me.lblColorFuente
		Me.txtColorFuente.Location = New System.Drawing.Point(130, 72)
		Me.txtColorFuente.Name = "txtColorFuente"
		Me.txtColorFuente.Size = New System.Drawing.Size(297, 20)
		Me.txtColorFuente.TabIndex = 2
		'
		'lblFoto
		'
		Me.lblFoto.AutoSize = True
		Me.lblFoto.Location = New System.Drawing.Point(24, 103)
		Me.lblFoto.Name = "lblFoto"
		Me.lblFoto.Size = New System.Drawing.Size(60, 13)
		Me.lblFoto.TabIndex = 53
		Me.lblFoto.Text = "Imagen"
		'
		'picFoto
		'
		Me.picFoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.picFoto.Location = New System.Drawing.Point(130, 100)
		Me.picFoto.Name = "picFoto"
		Me.picFoto.Size = New System.Drawing.Size(160, 100)
		Me.picFoto.TabIndex = 3
		'
		'TiposAccesosImagenesDetalle
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(440, 263)
		Me.Controls.Add(Me.lblIdTipoAccesoImagen)
		Me.Controls.Add(Me.txtIdTipoAccesoImagen)
		Me.Controls.Add(Me.lblTipoAcceso)
		Me.Controls.Add(Me.cmbTipoAcceso)
		Me.Controls.Add(Me.lblColorFuente)
		Me.Controls.Add(Me.txtColorFuente)
		Me.Controls.Add(Me.lblFoto)
		Me.Controls.Add(Me.picFoto)
		Me.Controls.Add(Me.btnFoto)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "TiposAccesosImagenesDetalle"
		Me.Text = "Imagen de Credencial"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents txtIdTipoAccesoImagen As Brivitia.Controles.TextBox
    Friend WithEvents lblIdTipoAccesoImagen As Brivitia.Controles.Label
    Friend WithEvents cmbTipoAcceso As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoAcceso As Brivitia.Controles.Label
    Friend WithEvents txtColorFuente As Brivitia.Controles.TextBox
    Friend WithEvents lblColorFuente As Brivitia.Controles.Label
    Friend WithEvents picFoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblFoto As Brivitia.Controles.Label
    Friend WithEvents btnFoto As System.Windows.Forms.Button
    Friend WithEvents ofdFoto As System.Windows.Forms.OpenFileDialog
End Class
End Namespace
