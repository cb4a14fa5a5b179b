Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotificacionesCuentas
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NotificacionesCuentas))
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbEmitirCarta = New System.Windows.Forms.ToolStripButton()
        Me.tsbReimprimir = New System.Windows.Forms.ToolStripButton()
        Me.tsbCancelarCarta = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.lblCarta = New Brivitia.Controles.Label()
        Me.cmbTipoCarta = New Brivitia.Controles.ComboBox()
        Me.grbTitular = New System.Windows.Forms.GroupBox()
        Me.txtMunicipio = New Brivitia.Controles.TextBox()
        Me.lblMunicipio = New Brivitia.Controles.Label()
        Me.txtPatente = New Brivitia.Controles.TextBox()
        Me.lblPatente = New Brivitia.Controles.Label()
        Me.txtTitular = New Brivitia.Controles.TextBox()
        Me.lblTitular = New Brivitia.Controles.Label()
        Me.grpAcuerdo = New System.Windows.Forms.GroupBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.cmbCuotas = New Brivitia.Controles.ComboBox()
        Me.txtUbicacion = New Brivitia.Controles.TextBox()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.tstBarra.SuspendLayout()
        Me.grbTitular.SuspendLayout()
        Me.grpAcuerdo.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEmitirCarta, Me.tsbReimprimir, Me.tsbCancelarCarta, Me.toolStripSeparator3, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(448, 29)
        Me.tstBarra.TabIndex = 5
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbEmitirCarta
        '
        Me.tsbEmitirCarta.Image = My.Resources.Resources.document_new
        Me.tsbEmitirCarta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEmitirCarta.Name = "tsbEmitirCarta"
        Me.tsbEmitirCarta.Size = New System.Drawing.Size(95, 26)
        Me.tsbEmitirCarta.Text = "Emitir Carta"
        '
        'tsbReimprimir
        '
        Me.tsbReimprimir.Image = My.Resources.Resources.document_refresh
        Me.tsbReimprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReimprimir.Name = "tsbReimprimir"
        Me.tsbReimprimir.Size = New System.Drawing.Size(110, 26)
        Me.tsbReimprimir.Text = "Imprimir Carta"
        '
        'tsbCancelarCarta
        '
        Me.tsbCancelarCarta.Image = My.Resources.Resources.document_error
        Me.tsbCancelarCarta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCancelarCarta.Name = "tsbCancelarCarta"
        Me.tsbCancelarCarta.Size = New System.Drawing.Size(110, 26)
        Me.tsbCancelarCarta.Text = "Cancelar Carta"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.redo
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'lblCarta
        '
        Me.lblCarta.AutoSize = True
        Me.lblCarta.Location = New System.Drawing.Point(22, 51)
        Me.lblCarta.Name = "lblCarta"
        Me.lblCarta.Size = New System.Drawing.Size(32, 13)
        Me.lblCarta.TabIndex = 18
        Me.lblCarta.Text = "Carta"
        '
        'cmbTipoCarta
        '
        Me.cmbTipoCarta.BindearPropiedadControl = Nothing
        Me.cmbTipoCarta.BindearPropiedadEntidad = Nothing
        Me.cmbTipoCarta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCarta.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoCarta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoCarta.FormattingEnabled = True
        Me.cmbTipoCarta.IsPK = False
        Me.cmbTipoCarta.IsRequired = False
        Me.cmbTipoCarta.Key = Nothing
        Me.cmbTipoCarta.LabelAsoc = Nothing
        Me.cmbTipoCarta.Location = New System.Drawing.Point(60, 47)
        Me.cmbTipoCarta.Name = "cmbTipoCarta"
        Me.cmbTipoCarta.Size = New System.Drawing.Size(202, 21)
        Me.cmbTipoCarta.TabIndex = 17
        '
        'grbTitular
        '
        Me.grbTitular.Controls.Add(Me.txtUbicacion)
        Me.grbTitular.Controls.Add(Me.Label3)
        Me.grbTitular.Controls.Add(Me.txtMunicipio)
        Me.grbTitular.Controls.Add(Me.lblMunicipio)
        Me.grbTitular.Controls.Add(Me.txtPatente)
        Me.grbTitular.Controls.Add(Me.lblPatente)
        Me.grbTitular.Controls.Add(Me.txtTitular)
        Me.grbTitular.Controls.Add(Me.lblTitular)
        Me.grbTitular.Location = New System.Drawing.Point(15, 78)
        Me.grbTitular.Name = "grbTitular"
        Me.grbTitular.Size = New System.Drawing.Size(421, 107)
        Me.grbTitular.TabIndex = 20
        Me.grbTitular.TabStop = False
        Me.grbTitular.Text = "Titular"
        '
        'txtMunicipio
        '
        Me.txtMunicipio.BindearPropiedadControl = "Text"
        Me.txtMunicipio.BindearPropiedadEntidad = "PatenteVehiculo"
        Me.txtMunicipio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMunicipio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMunicipio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMunicipio.Formato = ""
        Me.txtMunicipio.IsDecimal = False
        Me.txtMunicipio.IsNumber = False
        Me.txtMunicipio.IsPK = False
        Me.txtMunicipio.IsRequired = False
        Me.txtMunicipio.Key = ""
        Me.txtMunicipio.LabelAsoc = Me.lblMunicipio
        Me.txtMunicipio.Location = New System.Drawing.Point(97, 71)
        Me.txtMunicipio.MaxLength = 10
        Me.txtMunicipio.Name = "txtMunicipio"
        Me.txtMunicipio.ReadOnly = True
        Me.txtMunicipio.Size = New System.Drawing.Size(144, 20)
        Me.txtMunicipio.TabIndex = 5
        Me.txtMunicipio.TabStop = False
        Me.txtMunicipio.Visible = False
        '
        'lblMunicipio
        '
        Me.lblMunicipio.AutoSize = True
        Me.lblMunicipio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMunicipio.Location = New System.Drawing.Point(16, 75)
        Me.lblMunicipio.Name = "lblMunicipio"
        Me.lblMunicipio.Size = New System.Drawing.Size(76, 13)
        Me.lblMunicipio.TabIndex = 6
        Me.lblMunicipio.Text = "Tipo Sepultura"
        Me.lblMunicipio.Visible = False
        '
        'txtPatente
        '
        Me.txtPatente.BindearPropiedadControl = "Text"
        Me.txtPatente.BindearPropiedadEntidad = "PatenteVehiculo"
        Me.txtPatente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatente.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPatente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPatente.Formato = ""
        Me.txtPatente.IsDecimal = False
        Me.txtPatente.IsNumber = False
        Me.txtPatente.IsPK = False
        Me.txtPatente.IsRequired = False
        Me.txtPatente.Key = ""
        Me.txtPatente.LabelAsoc = Me.lblPatente
        Me.txtPatente.Location = New System.Drawing.Point(65, 45)
        Me.txtPatente.MaxLength = 10
        Me.txtPatente.Name = "txtPatente"
        Me.txtPatente.ReadOnly = True
        Me.txtPatente.Size = New System.Drawing.Size(144, 20)
        Me.txtPatente.TabIndex = 3
        Me.txtPatente.TabStop = False
        '
        'lblPatente
        '
        Me.lblPatente.AutoSize = True
        Me.lblPatente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPatente.Location = New System.Drawing.Point(15, 52)
        Me.lblPatente.Name = "lblPatente"
        Me.lblPatente.Size = New System.Drawing.Size(47, 13)
        Me.lblPatente.TabIndex = 4
        Me.lblPatente.Text = "Cuenta"
        '
        'txtTitular
        '
        Me.txtTitular.BindearPropiedadControl = "Text"
        Me.txtTitular.BindearPropiedadEntidad = "Titular"
        Me.txtTitular.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTitular.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTitular.Formato = ""
        Me.txtTitular.IsDecimal = False
        Me.txtTitular.IsNumber = False
        Me.txtTitular.IsPK = False
        Me.txtTitular.IsRequired = False
        Me.txtTitular.Key = ""
        Me.txtTitular.LabelAsoc = Me.lblTitular
        Me.txtTitular.Location = New System.Drawing.Point(65, 19)
        Me.txtTitular.MaxLength = 50
        Me.txtTitular.Name = "txtTitular"
        Me.txtTitular.ReadOnly = True
        Me.txtTitular.Size = New System.Drawing.Size(305, 20)
        Me.txtTitular.TabIndex = 2
        Me.txtTitular.TabStop = False
        '
        'lblTitular
        '
        Me.lblTitular.AutoSize = True
        Me.lblTitular.Location = New System.Drawing.Point(16, 26)
        Me.lblTitular.Name = "lblTitular"
        Me.lblTitular.Size = New System.Drawing.Size(36, 13)
        Me.lblTitular.TabIndex = 1
        Me.lblTitular.Text = "Titular"
        '
        'grpAcuerdo
        '
        Me.grpAcuerdo.Controls.Add(Me.Label1)
        Me.grpAcuerdo.Controls.Add(Me.cmbCuotas)
        Me.grpAcuerdo.Location = New System.Drawing.Point(268, 32)
        Me.grpAcuerdo.Name = "grpAcuerdo"
        Me.grpAcuerdo.Size = New System.Drawing.Size(168, 50)
        Me.grpAcuerdo.TabIndex = 21
        Me.grpAcuerdo.TabStop = False
        Me.grpAcuerdo.Text = "Acuerdo"
        Me.grpAcuerdo.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(52, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Cuota"
        '
        'cmbCuotas
        '
        Me.cmbCuotas.BindearPropiedadControl = Nothing
        Me.cmbCuotas.BindearPropiedadEntidad = Nothing
        Me.cmbCuotas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCuotas.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCuotas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCuotas.FormattingEnabled = True
        Me.cmbCuotas.IsPK = False
        Me.cmbCuotas.IsRequired = False
        Me.cmbCuotas.Key = Nothing
        Me.cmbCuotas.LabelAsoc = Nothing
        Me.cmbCuotas.Location = New System.Drawing.Point(90, 16)
        Me.cmbCuotas.Name = "cmbCuotas"
        Me.cmbCuotas.Size = New System.Drawing.Size(44, 21)
        Me.cmbCuotas.TabIndex = 19
        '
        'txtUbicacion
        '
        Me.txtUbicacion.BindearPropiedadControl = "Text"
        Me.txtUbicacion.BindearPropiedadEntidad = "Calle"
        Me.txtUbicacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtUbicacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtUbicacion.Formato = ""
        Me.txtUbicacion.IsDecimal = False
        Me.txtUbicacion.IsNumber = True
        Me.txtUbicacion.IsPK = False
        Me.txtUbicacion.IsRequired = False
        Me.txtUbicacion.Key = ""
        Me.txtUbicacion.LabelAsoc = Me.Label3
        Me.txtUbicacion.Location = New System.Drawing.Point(65, 72)
        Me.txtUbicacion.MaxLength = 50
        Me.txtUbicacion.Name = "txtUbicacion"
        Me.txtUbicacion.ReadOnly = True
        Me.txtUbicacion.Size = New System.Drawing.Size(305, 20)
        Me.txtUbicacion.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Ubicación"
        '
        'NotificacionesCuentas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 196)
        Me.Controls.Add(Me.grpAcuerdo)
        Me.Controls.Add(Me.grbTitular)
        Me.Controls.Add(Me.lblCarta)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.cmbTipoCarta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NotificacionesCuentas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Noficaciones Cuentas"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbTitular.ResumeLayout(False)
        Me.grbTitular.PerformLayout()
        Me.grpAcuerdo.ResumeLayout(False)
        Me.grpAcuerdo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEmitirCarta As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblCarta As Brivitia.Controles.Label
    Friend WithEvents cmbTipoCarta As Brivitia.Controles.ComboBox
    Friend WithEvents grbTitular As System.Windows.Forms.GroupBox
    Friend WithEvents tsbReimprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCancelarCarta As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtTitular As Brivitia.Controles.TextBox
    Friend WithEvents lblTitular As Brivitia.Controles.Label
    Friend WithEvents txtMunicipio As Brivitia.Controles.TextBox
    Friend WithEvents lblMunicipio As Brivitia.Controles.Label
    Friend WithEvents txtPatente As Brivitia.Controles.TextBox
    Friend WithEvents lblPatente As Brivitia.Controles.Label
    Friend WithEvents grpAcuerdo As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents cmbCuotas As Brivitia.Controles.ComboBox
    Friend WithEvents txtUbicacion As Brivitia.Controles.TextBox
    Friend WithEvents Label3 As Brivitia.Controles.Label
End Class
End Namespace
