Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdministrarTarjetas
    Inherits BaseDetalle

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdministrarTarjetas))
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.chbActiva = New Brivitia.Controles.CheckBox()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.lblObservacion = New Brivitia.Controles.Label()
        Me.txtIdTarjetaIdentificacion = New Brivitia.Controles.TextBox()
        Me.lblTarjetaIdentificacion = New Brivitia.Controles.Label()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(302, 236)
        Me.btnAceptar.TabIndex = 10
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancelar.Location = New System.Drawing.Point(388, 236)
        Me.btnCancelar.TabIndex = 11
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.LabelAsoc = Nothing
        Me.lblHasta.Location = New System.Drawing.Point(259, 75)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(72, 13)
        Me.lblHasta.TabIndex = 6
        Me.lblHasta.Text = "Validez Hasta"
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.LabelAsoc = Nothing
        Me.lblDesde.Location = New System.Drawing.Point(40, 75)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(75, 13)
        Me.lblDesde.TabIndex = 4
        Me.lblDesde.Text = "Validez Desde"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = "Value"
        Me.dtpDesde.BindearPropiedadEntidad = "FechaValidaDesde"
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = True
        Me.dtpDesde.IsRequired = True
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(121, 71)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(128, 20)
        Me.dtpDesde.TabIndex = 5
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = "Value"
        Me.dtpHasta.BindearPropiedadEntidad = "FechaValidaHasta"
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = True
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(337, 71)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(131, 20)
        Me.dtpHasta.TabIndex = 7
        '
        'chbActiva
        '
        Me.chbActiva.AutoSize = True
        Me.chbActiva.BindearPropiedadControl = "Checked"
        Me.chbActiva.BindearPropiedadEntidad = "Activa"
        Me.chbActiva.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbActiva.ForeColorFocus = System.Drawing.Color.Red
        Me.chbActiva.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbActiva.IsPK = False
        Me.chbActiva.IsRequired = False
        Me.chbActiva.Key = Nothing
        Me.chbActiva.LabelAsoc = Nothing
        Me.chbActiva.Location = New System.Drawing.Point(412, 29)
        Me.chbActiva.Name = "chbActiva"
        Me.chbActiva.Size = New System.Drawing.Size(56, 17)
        Me.chbActiva.TabIndex = 3
        Me.chbActiva.Text = "Activa"
        Me.chbActiva.UseVisualStyleBackColor = True
        '
        'txtObservacion
        '
        Me.txtObservacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = "Observacion"
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Me.lblObservacion
        Me.txtObservacion.Location = New System.Drawing.Point(12, 126)
        Me.txtObservacion.MaxLength = 200
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(456, 94)
        Me.txtObservacion.TabIndex = 9
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.LabelAsoc = Nothing
        Me.lblObservacion.Location = New System.Drawing.Point(12, 110)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(67, 13)
        Me.lblObservacion.TabIndex = 8
        Me.lblObservacion.Text = "Observación"
        '
        'txtIdTarjetaIdentificacion
        '
        Me.txtIdTarjetaIdentificacion.BindearPropiedadControl = "Text"
        Me.txtIdTarjetaIdentificacion.BindearPropiedadEntidad = "IdTarjetaIdentificacion"
        Me.txtIdTarjetaIdentificacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdTarjetaIdentificacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdTarjetaIdentificacion.Formato = ""
        Me.txtIdTarjetaIdentificacion.IsDecimal = False
        Me.txtIdTarjetaIdentificacion.IsNumber = False
        Me.txtIdTarjetaIdentificacion.IsPK = True
        Me.txtIdTarjetaIdentificacion.IsRequired = True
        Me.txtIdTarjetaIdentificacion.Key = ""
        Me.txtIdTarjetaIdentificacion.LabelAsoc = Me.lblTarjetaIdentificacion
        Me.txtIdTarjetaIdentificacion.Location = New System.Drawing.Point(121, 27)
        Me.txtIdTarjetaIdentificacion.MaxLength = 100
        Me.txtIdTarjetaIdentificacion.Name = "txtIdTarjetaIdentificacion"
        Me.txtIdTarjetaIdentificacion.Size = New System.Drawing.Size(264, 20)
        Me.txtIdTarjetaIdentificacion.TabIndex = 2
        '
        'lblTarjetaIdentificacion
        '
        Me.lblTarjetaIdentificacion.AutoSize = True
        Me.lblTarjetaIdentificacion.LabelAsoc = Nothing
        Me.lblTarjetaIdentificacion.Location = New System.Drawing.Point(9, 30)
        Me.lblTarjetaIdentificacion.Name = "lblTarjetaIdentificacion"
        Me.lblTarjetaIdentificacion.Size = New System.Drawing.Size(106, 13)
        Me.lblTarjetaIdentificacion.TabIndex = 1
        Me.lblTarjetaIdentificacion.Text = "Tarjeta Identificacion"
        '
        'AdministrarTarjetas
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CierraAutomaticamente = True
        Me.ClientSize = New System.Drawing.Size(481, 278)
        Me.Controls.Add(Me.lblTarjetaIdentificacion)
        Me.Controls.Add(Me.txtIdTarjetaIdentificacion)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.lblObservacion)
        Me.Controls.Add(Me.chbActiva)
        Me.Controls.Add(Me.dtpHasta)
        Me.Controls.Add(Me.dtpDesde)
        Me.Controls.Add(Me.lblHasta)
        Me.Controls.Add(Me.lblDesde)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AdministrarTarjetas"
        Me.Text = "Asociaciar Tarjeta Temporales"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.lblDesde, 0)
        Me.Controls.SetChildIndex(Me.lblHasta, 0)
        Me.Controls.SetChildIndex(Me.dtpDesde, 0)
        Me.Controls.SetChildIndex(Me.dtpHasta, 0)
        Me.Controls.SetChildIndex(Me.chbActiva, 0)
        Me.Controls.SetChildIndex(Me.lblObservacion, 0)
        Me.Controls.SetChildIndex(Me.txtObservacion, 0)
        Me.Controls.SetChildIndex(Me.txtIdTarjetaIdentificacion, 0)
        Me.Controls.SetChildIndex(Me.lblTarjetaIdentificacion, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents chbActiva As Brivitia.Controles.CheckBox
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents lblObservacion As Brivitia.Controles.Label
    Friend WithEvents txtIdTarjetaIdentificacion As Brivitia.Controles.TextBox
    Friend WithEvents lblTarjetaIdentificacion As Brivitia.Controles.Label
End Class
End Namespace
