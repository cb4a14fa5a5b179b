Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlanDeCuentasInmobiliarioDetalle
    Inherits Brivitia.Dominios.Win.BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PlanDeCuentasInmobiliarioDetalle))
        Me.grbPlanDePagos = New System.Windows.Forms.GroupBox()
        Me.chbDarDeBaja = New Brivitia.Controles.CheckBox()
        Me.txtImporteCobrado = New Brivitia.Controles.TextBox()
        Me.lblImporteCobrado = New Brivitia.Controles.Label()
        Me.dtpFechaCobro = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaCobro = New Brivitia.Controles.Label()
        Me.dtpVencimientoCuota = New Brivitia.Controles.DateTimePicker()
        Me.lblVencimientoCuota = New Brivitia.Controles.Label()
        Me.dtpActualizadoAl = New Brivitia.Controles.DateTimePicker()
        Me.lblActualizadoAl = New Brivitia.Controles.Label()
        Me.txtImporteAprox = New Brivitia.Controles.TextBox()
        Me.lblImporteAprox = New Brivitia.Controles.Label()
        Me.txtMarcaModelo = New Brivitia.Controles.TextBox()
        Me.lblPeriodo = New Brivitia.Controles.Label()
        Me.grbPlanDePagos.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(256, 147)
        Me.btnAceptar.TabIndex = 1
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(342, 147)
        '
        'grbPlanDePagos
        '
        Me.grbPlanDePagos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grbPlanDePagos.Controls.Add(Me.chbDarDeBaja)
        Me.grbPlanDePagos.Controls.Add(Me.txtImporteCobrado)
        Me.grbPlanDePagos.Controls.Add(Me.lblImporteCobrado)
        Me.grbPlanDePagos.Controls.Add(Me.dtpFechaCobro)
        Me.grbPlanDePagos.Controls.Add(Me.lblFechaCobro)
        Me.grbPlanDePagos.Controls.Add(Me.dtpVencimientoCuota)
        Me.grbPlanDePagos.Controls.Add(Me.dtpActualizadoAl)
        Me.grbPlanDePagos.Controls.Add(Me.lblActualizadoAl)
        Me.grbPlanDePagos.Controls.Add(Me.lblVencimientoCuota)
        Me.grbPlanDePagos.Controls.Add(Me.txtImporteAprox)
        Me.grbPlanDePagos.Controls.Add(Me.lblImporteAprox)
        Me.grbPlanDePagos.Controls.Add(Me.txtMarcaModelo)
        Me.grbPlanDePagos.Controls.Add(Me.lblPeriodo)
        Me.grbPlanDePagos.Location = New System.Drawing.Point(12, 12)
        Me.grbPlanDePagos.Name = "grbPlanDePagos"
        Me.grbPlanDePagos.Size = New System.Drawing.Size(410, 120)
        Me.grbPlanDePagos.TabIndex = 0
        Me.grbPlanDePagos.TabStop = False
        '
        'chbDarDeBaja
        '
        Me.chbDarDeBaja.AutoSize = True
        Me.chbDarDeBaja.BindearPropiedadControl = "Checked"
        Me.chbDarDeBaja.BindearPropiedadEntidad = "DarDeBaja"
        Me.chbDarDeBaja.ForeColorFocus = System.Drawing.Color.Red
        Me.chbDarDeBaja.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbDarDeBaja.IsPK = False
        Me.chbDarDeBaja.IsRequired = False
        Me.chbDarDeBaja.Key = Nothing
        Me.chbDarDeBaja.LabelAsoc = Nothing
        Me.chbDarDeBaja.Location = New System.Drawing.Point(11, 97)
        Me.chbDarDeBaja.Name = "chbDarDeBaja"
        Me.chbDarDeBaja.Size = New System.Drawing.Size(82, 17)
        Me.chbDarDeBaja.TabIndex = 6
        Me.chbDarDeBaja.Text = "Dar de Baja"
        Me.chbDarDeBaja.UseVisualStyleBackColor = True
        '
        'txtImporteCobrado
        '
        Me.txtImporteCobrado.BindearPropiedadControl = "Text"
        Me.txtImporteCobrado.BindearPropiedadEntidad = "ImporteCobrado"
        Me.txtImporteCobrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteCobrado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtImporteCobrado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtImporteCobrado.Formato = ""
        Me.txtImporteCobrado.IsDecimal = True
        Me.txtImporteCobrado.IsNumber = True
        Me.txtImporteCobrado.IsPK = False
        Me.txtImporteCobrado.IsRequired = False
        Me.txtImporteCobrado.Key = ""
        Me.txtImporteCobrado.LabelAsoc = Me.lblImporteCobrado
        Me.txtImporteCobrado.Location = New System.Drawing.Point(286, 69)
        Me.txtImporteCobrado.MaxLength = 10
        Me.txtImporteCobrado.Name = "txtImporteCobrado"
        Me.txtImporteCobrado.Size = New System.Drawing.Size(93, 20)
        Me.txtImporteCobrado.TabIndex = 5
        Me.txtImporteCobrado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblImporteCobrado
        '
        Me.lblImporteCobrado.AutoSize = True
        Me.lblImporteCobrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteCobrado.Location = New System.Drawing.Point(196, 73)
        Me.lblImporteCobrado.Name = "lblImporteCobrado"
        Me.lblImporteCobrado.Size = New System.Drawing.Size(85, 13)
        Me.lblImporteCobrado.TabIndex = 17
        Me.lblImporteCobrado.Text = "Importe Cobrado"
        '
        'dtpFechaCobro
        '
        Me.dtpFechaCobro.BindearPropiedadControl = "Value"
        Me.dtpFechaCobro.BindearPropiedadEntidad = "FechaCobro"
        Me.dtpFechaCobro.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaCobro.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaCobro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaCobro.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaCobro.IsPK = False
        Me.dtpFechaCobro.IsRequired = False
        Me.dtpFechaCobro.Key = ""
        Me.dtpFechaCobro.LabelAsoc = Me.lblFechaCobro
        Me.dtpFechaCobro.Location = New System.Drawing.Point(82, 69)
        Me.dtpFechaCobro.Name = "dtpFechaCobro"
        Me.dtpFechaCobro.ShowCheckBox = True
        Me.dtpFechaCobro.Size = New System.Drawing.Size(102, 20)
        Me.dtpFechaCobro.TabIndex = 4
        '
        'lblFechaCobro
        '
        Me.lblFechaCobro.AutoSize = True
        Me.lblFechaCobro.Location = New System.Drawing.Point(8, 73)
        Me.lblFechaCobro.Name = "lblFechaCobro"
        Me.lblFechaCobro.Size = New System.Drawing.Size(68, 13)
        Me.lblFechaCobro.TabIndex = 14
        Me.lblFechaCobro.Text = "Fecha Cobro"
        '
        'dtpVencimientoCuota
        '
        Me.dtpVencimientoCuota.BindearPropiedadControl = "Value"
        Me.dtpVencimientoCuota.BindearPropiedadEntidad = "FechaVencimiento"
        Me.dtpVencimientoCuota.Checked = False
        Me.dtpVencimientoCuota.CustomFormat = "dd/MM/yyyy"
        Me.dtpVencimientoCuota.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpVencimientoCuota.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpVencimientoCuota.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpVencimientoCuota.IsPK = False
        Me.dtpVencimientoCuota.IsRequired = False
        Me.dtpVencimientoCuota.Key = ""
        Me.dtpVencimientoCuota.LabelAsoc = Me.lblVencimientoCuota
        Me.dtpVencimientoCuota.Location = New System.Drawing.Point(297, 41)
        Me.dtpVencimientoCuota.Name = "dtpVencimientoCuota"
        Me.dtpVencimientoCuota.ShowCheckBox = True
        Me.dtpVencimientoCuota.Size = New System.Drawing.Size(102, 20)
        Me.dtpVencimientoCuota.TabIndex = 3
        '
        'lblVencimientoCuota
        '
        Me.lblVencimientoCuota.AutoSize = True
        Me.lblVencimientoCuota.Location = New System.Drawing.Point(196, 45)
        Me.lblVencimientoCuota.Name = "lblVencimientoCuota"
        Me.lblVencimientoCuota.Size = New System.Drawing.Size(96, 13)
        Me.lblVencimientoCuota.TabIndex = 8
        Me.lblVencimientoCuota.Text = "Vencimiento Cuota"
        '
        'dtpActualizadoAl
        '
        Me.dtpActualizadoAl.BindearPropiedadControl = "Value"
        Me.dtpActualizadoAl.BindearPropiedadEntidad = "FechaActualizadoAl"
        Me.dtpActualizadoAl.Checked = False
        Me.dtpActualizadoAl.CustomFormat = "dd/MM/yyyy"
        Me.dtpActualizadoAl.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpActualizadoAl.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpActualizadoAl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpActualizadoAl.IsPK = False
        Me.dtpActualizadoAl.IsRequired = False
        Me.dtpActualizadoAl.Key = ""
        Me.dtpActualizadoAl.LabelAsoc = Me.lblActualizadoAl
        Me.dtpActualizadoAl.Location = New System.Drawing.Point(238, 15)
        Me.dtpActualizadoAl.Name = "dtpActualizadoAl"
        Me.dtpActualizadoAl.ShowCheckBox = True
        Me.dtpActualizadoAl.Size = New System.Drawing.Size(102, 20)
        Me.dtpActualizadoAl.TabIndex = 1
        '
        'lblActualizadoAl
        '
        Me.lblActualizadoAl.AutoSize = True
        Me.lblActualizadoAl.Location = New System.Drawing.Point(158, 19)
        Me.lblActualizadoAl.Name = "lblActualizadoAl"
        Me.lblActualizadoAl.Size = New System.Drawing.Size(73, 13)
        Me.lblActualizadoAl.TabIndex = 11
        Me.lblActualizadoAl.Text = "Actualizado al"
        '
        'txtImporteAprox
        '
        Me.txtImporteAprox.BindearPropiedadControl = "Text"
        Me.txtImporteAprox.BindearPropiedadEntidad = "Deuda"
        Me.txtImporteAprox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteAprox.ForeColorFocus = System.Drawing.Color.Red
        Me.txtImporteAprox.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtImporteAprox.Formato = ""
        Me.txtImporteAprox.IsDecimal = True
        Me.txtImporteAprox.IsNumber = True
        Me.txtImporteAprox.IsPK = False
        Me.txtImporteAprox.IsRequired = False
        Me.txtImporteAprox.Key = ""
        Me.txtImporteAprox.LabelAsoc = Me.lblImporteAprox
        Me.txtImporteAprox.Location = New System.Drawing.Point(97, 41)
        Me.txtImporteAprox.MaxLength = 10
        Me.txtImporteAprox.Name = "txtImporteAprox"
        Me.txtImporteAprox.Size = New System.Drawing.Size(93, 20)
        Me.txtImporteAprox.TabIndex = 2
        Me.txtImporteAprox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblImporteAprox
        '
        Me.lblImporteAprox.AutoSize = True
        Me.lblImporteAprox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteAprox.Location = New System.Drawing.Point(7, 45)
        Me.lblImporteAprox.Name = "lblImporteAprox"
        Me.lblImporteAprox.Size = New System.Drawing.Size(89, 13)
        Me.lblImporteAprox.TabIndex = 2
        Me.lblImporteAprox.Text = "Importe Aprox."
        '
        'txtMarcaModelo
        '
        Me.txtMarcaModelo.BindearPropiedadControl = "Text"
        Me.txtMarcaModelo.BindearPropiedadEntidad = "Periodo"
        Me.txtMarcaModelo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMarcaModelo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMarcaModelo.Formato = ""
        Me.txtMarcaModelo.IsDecimal = False
        Me.txtMarcaModelo.IsNumber = False
        Me.txtMarcaModelo.IsPK = False
        Me.txtMarcaModelo.IsRequired = False
        Me.txtMarcaModelo.Key = ""
        Me.txtMarcaModelo.LabelAsoc = Me.lblPeriodo
        Me.txtMarcaModelo.Location = New System.Drawing.Point(57, 15)
        Me.txtMarcaModelo.MaxLength = 30
        Me.txtMarcaModelo.Name = "txtMarcaModelo"
        Me.txtMarcaModelo.Size = New System.Drawing.Size(94, 20)
        Me.txtMarcaModelo.TabIndex = 0
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.Location = New System.Drawing.Point(6, 19)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(43, 13)
        Me.lblPeriodo.TabIndex = 0
        Me.lblPeriodo.Text = "Periodo"
        '
        'PlanDeCuentasInmobiliarioDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 182)
        Me.Controls.Add(Me.grbPlanDePagos)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PlanDeCuentasInmobiliarioDetalle"
        Me.Text = "Pago"
        Me.Controls.SetChildIndex(Me.btnCopiar, 0)
        Me.Controls.SetChildIndex(Me.btnAplicar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.grbPlanDePagos, 0)
        Me.grbPlanDePagos.ResumeLayout(False)
        Me.grbPlanDePagos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbPlanDePagos As System.Windows.Forms.GroupBox
    Friend WithEvents lblVencimientoCuota As Brivitia.Controles.Label
    Friend WithEvents txtImporteAprox As Brivitia.Controles.TextBox
    Friend WithEvents lblImporteAprox As Brivitia.Controles.Label
    Friend WithEvents txtMarcaModelo As Brivitia.Controles.TextBox
    Friend WithEvents lblPeriodo As Brivitia.Controles.Label
    Friend WithEvents dtpActualizadoAl As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblActualizadoAl As Brivitia.Controles.Label
    Friend WithEvents dtpVencimientoCuota As Brivitia.Controles.DateTimePicker
    Friend WithEvents txtImporteCobrado As Brivitia.Controles.TextBox
    Friend WithEvents lblImporteCobrado As Brivitia.Controles.Label
    Friend WithEvents dtpFechaCobro As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaCobro As Brivitia.Controles.Label
    Friend WithEvents chbDarDeBaja As Brivitia.Controles.CheckBox

End Class
End Namespace
