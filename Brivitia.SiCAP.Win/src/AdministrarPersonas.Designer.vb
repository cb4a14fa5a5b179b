Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdministrarPersonas
    Inherits BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdministrarPersonas))
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblDetalle = New Brivitia.Controles.Label()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.lblTipoDocAContr = New Brivitia.Controles.Label()
        Me.cmbTipoDocumentoControl = New Brivitia.Controles.ComboBox()
        Me.dtpFechaIngreso = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaIngreso = New Brivitia.Controles.Label()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(525, 210)
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancelar.Location = New System.Drawing.Point(611, 210)
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Location = New System.Drawing.Point(203, 74)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(72, 13)
        Me.lblHasta.TabIndex = 59
        Me.lblHasta.Text = "Validez Hasta"
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.Location = New System.Drawing.Point(11, 74)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(75, 13)
        Me.lblDesde.TabIndex = 58
        Me.lblDesde.Text = "Validez Desde"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = "Value"
        Me.dtpDesde.BindearPropiedadEntidad = "FechaDesde"
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(89, 71)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpDesde.TabIndex = 60
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = "Value"
        Me.dtpHasta.BindearPropiedadEntidad = "FechaHasta"
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy "
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(278, 71)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(98, 20)
        Me.dtpHasta.TabIndex = 62
        '
        'lblDetalle
        '
        Me.lblDetalle.AutoSize = True
        Me.lblDetalle.Location = New System.Drawing.Point(10, 112)
        Me.lblDetalle.Name = "lblDetalle"
        Me.lblDetalle.Size = New System.Drawing.Size(40, 13)
        Me.lblDetalle.TabIndex = 64
        Me.lblDetalle.Text = "Detalle"
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = "Detalle"
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Nothing
        Me.txtObservacion.Location = New System.Drawing.Point(12, 128)
        Me.txtObservacion.MaxLength = 200
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(680, 58)
        Me.txtObservacion.TabIndex = 68
        '
        'lblTipoDocAContr
        '
        Me.lblTipoDocAContr.AutoSize = True
        Me.lblTipoDocAContr.Location = New System.Drawing.Point(10, 30)
        Me.lblTipoDocAContr.Name = "lblTipoDocAContr"
        Me.lblTipoDocAContr.Size = New System.Drawing.Size(140, 13)
        Me.lblTipoDocAContr.TabIndex = 70
        Me.lblTipoDocAContr.Text = "Tipo Documento a Controlar"
        '
        'cmbTipoDocumentoControl
        '
        Me.cmbTipoDocumentoControl.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocumentoControl.BindearPropiedadEntidad = "IdTipoDocumentoControl"
        Me.cmbTipoDocumentoControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocumentoControl.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocumentoControl.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocumentoControl.FormattingEnabled = True
        Me.cmbTipoDocumentoControl.IsPK = True
        Me.cmbTipoDocumentoControl.IsRequired = False
        Me.cmbTipoDocumentoControl.Key = Nothing
        Me.cmbTipoDocumentoControl.LabelAsoc = Nothing
        Me.cmbTipoDocumentoControl.Location = New System.Drawing.Point(153, 27)
        Me.cmbTipoDocumentoControl.Name = "cmbTipoDocumentoControl"
        Me.cmbTipoDocumentoControl.Size = New System.Drawing.Size(284, 21)
        Me.cmbTipoDocumentoControl.TabIndex = 69
        '
        'dtpFechaIngreso
        '
        Me.dtpFechaIngreso.BindearPropiedadControl = "Value"
        Me.dtpFechaIngreso.BindearPropiedadEntidad = "FechaIngreso"
        Me.dtpFechaIngreso.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaIngreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaIngreso.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaIngreso.IsPK = True
        Me.dtpFechaIngreso.IsRequired = False
        Me.dtpFechaIngreso.Key = ""
        Me.dtpFechaIngreso.LabelAsoc = Me.lblFechaIngreso
        Me.dtpFechaIngreso.Location = New System.Drawing.Point(594, 28)
        Me.dtpFechaIngreso.Name = "dtpFechaIngreso"
        Me.dtpFechaIngreso.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaIngreso.TabIndex = 72
        '
        'lblFechaIngreso
        '
        Me.lblFechaIngreso.AutoSize = True
        Me.lblFechaIngreso.Location = New System.Drawing.Point(498, 31)
        Me.lblFechaIngreso.Name = "lblFechaIngreso"
        Me.lblFechaIngreso.Size = New System.Drawing.Size(90, 13)
        Me.lblFechaIngreso.TabIndex = 71
        Me.lblFechaIngreso.Text = "Fecha de Ingreso"
        '
        'AdministrarPersonas
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 253)
        Me.Controls.Add(Me.dtpFechaIngreso)
        Me.Controls.Add(Me.lblFechaIngreso)
        Me.Controls.Add(Me.lblTipoDocAContr)
        Me.Controls.Add(Me.cmbTipoDocumentoControl)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.lblDetalle)
        Me.Controls.Add(Me.dtpHasta)
        Me.Controls.Add(Me.dtpDesde)
        Me.Controls.Add(Me.lblHasta)
        Me.Controls.Add(Me.lblDesde)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AdministrarPersonas"
        Me.Text = "Administrar Documentos a Controlar"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.lblDesde, 0)
        Me.Controls.SetChildIndex(Me.lblHasta, 0)
        Me.Controls.SetChildIndex(Me.dtpDesde, 0)
        Me.Controls.SetChildIndex(Me.dtpHasta, 0)
        Me.Controls.SetChildIndex(Me.lblDetalle, 0)
        Me.Controls.SetChildIndex(Me.txtObservacion, 0)
        Me.Controls.SetChildIndex(Me.cmbTipoDocumentoControl, 0)
        Me.Controls.SetChildIndex(Me.lblTipoDocAContr, 0)
        Me.Controls.SetChildIndex(Me.lblFechaIngreso, 0)
        Me.Controls.SetChildIndex(Me.dtpFechaIngreso, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblDetalle As Brivitia.Controles.Label
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents lblTipoDocAContr As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDocumentoControl As Brivitia.Controles.ComboBox
    Friend WithEvents dtpFechaIngreso As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaIngreso As Brivitia.Controles.Label
End Class
End Namespace
