<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CamasClientesDLG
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
        Me.grbDatosPersonales = New System.Windows.Forms.GroupBox()
        Me.chkCargos = New Brivitia.Controles.CheckBox()
        Me.cmbTipo = New Brivitia.Controles.ComboBox()
        Me.lblTipo = New Brivitia.Controles.Label()
        Me.bscCama = New Brivitia.Controles.Buscador()
        Me.lblNroDocConyuge = New Brivitia.Controles.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.chkUsuarioEmbarcacion = New Brivitia.Controles.CheckBox()
        Me.grbDatosPersonales.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDatosPersonales
        '
        Me.grbDatosPersonales.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbDatosPersonales.Controls.Add(Me.chkUsuarioEmbarcacion)
        Me.grbDatosPersonales.Controls.Add(Me.chkCargos)
        Me.grbDatosPersonales.Controls.Add(Me.cmbTipo)
        Me.grbDatosPersonales.Controls.Add(Me.lblTipo)
        Me.grbDatosPersonales.Controls.Add(Me.bscCama)
        Me.grbDatosPersonales.Controls.Add(Me.lblNroDocConyuge)
        Me.grbDatosPersonales.Controls.Add(Me.btnAceptar)
        Me.grbDatosPersonales.Controls.Add(Me.btnCancelar)
        Me.grbDatosPersonales.Location = New System.Drawing.Point(4, 2)
        Me.grbDatosPersonales.Name = "grbDatosPersonales"
        Me.grbDatosPersonales.Size = New System.Drawing.Size(255, 189)
        Me.grbDatosPersonales.TabIndex = 0
        Me.grbDatosPersonales.TabStop = False
        '
        'chkCargos
        '
        Me.chkCargos.AutoSize = True
        Me.chkCargos.BindearPropiedadControl = Nothing
        Me.chkCargos.BindearPropiedadEntidad = Nothing
        Me.chkCargos.ForeColorFocus = System.Drawing.Color.Red
        Me.chkCargos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkCargos.IsPK = False
        Me.chkCargos.IsRequired = False
        Me.chkCargos.Key = Nothing
        Me.chkCargos.LabelAsoc = Nothing
        Me.chkCargos.Location = New System.Drawing.Point(28, 92)
        Me.chkCargos.Name = "chkCargos"
        Me.chkCargos.Size = New System.Drawing.Size(205, 17)
        Me.chkCargos.TabIndex = 2
        Me.chkCargos.Text = "Responsable de cargos de esta cama"
        Me.chkCargos.UseVisualStyleBackColor = True
        '
        'cmbTipo
        '
        Me.cmbTipo.BindearPropiedadControl = Nothing
        Me.cmbTipo.BindearPropiedadEntidad = Nothing
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.IsPK = False
        Me.cmbTipo.IsRequired = False
        Me.cmbTipo.Key = Nothing
        Me.cmbTipo.LabelAsoc = Me.lblTipo
        Me.cmbTipo.Location = New System.Drawing.Point(73, 60)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(128, 21)
        Me.cmbTipo.TabIndex = 1
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblTipo.Location = New System.Drawing.Point(38, 60)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(31, 15)
        Me.lblTipo.TabIndex = 6
        Me.lblTipo.Text = "Tipo"
        '
        'bscCama
        '
        Me.bscCama.AyudaAncho = 608
        Me.bscCama.BindearPropiedadControl = "Text"
        Me.bscCama.BindearPropiedadEntidad = "IdCama"
        Me.bscCama.ColumnasAlineacion = Nothing
        Me.bscCama.ColumnasAncho = Nothing
        Me.bscCama.ColumnasFormato = Nothing
        Me.bscCama.ColumnasOcultas = Nothing
        Me.bscCama.ColumnasTitulos = Nothing
        Me.bscCama.Datos = Nothing
        Me.bscCama.FilaDevuelta = Nothing
        Me.bscCama.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCama.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCama.IsDecimal = False
        Me.bscCama.IsNumber = False
        Me.bscCama.IsPK = False
        Me.bscCama.IsRequired = False
        Me.bscCama.Key = ""
        Me.bscCama.LabelAsoc = Me.lblNroDocConyuge
        Me.bscCama.Location = New System.Drawing.Point(73, 25)
        Me.bscCama.MaxLengh = "32767"
        Me.bscCama.Name = "bscCama"
        Me.bscCama.Permitido = True
        Me.bscCama.Selecciono = False
        Me.bscCama.Size = New System.Drawing.Size(128, 20)
        Me.bscCama.TabIndex = 0
        Me.bscCama.Titulo = Nothing
        '
        'lblNroDocConyuge
        '
        Me.lblNroDocConyuge.AutoSize = True
        Me.lblNroDocConyuge.Location = New System.Drawing.Point(38, 25)
        Me.lblNroDocConyuge.Name = "lblNroDocConyuge"
        Me.lblNroDocConyuge.Size = New System.Drawing.Size(34, 13)
        Me.lblNroDocConyuge.TabIndex = 5
        Me.lblNroDocConyuge.Text = "Cama"
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Image = My.Resources.Resources.ok_321
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(50, 144)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(90, 35)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "&Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Image = My.Resources.Resources.close_b_321
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(143, 144)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(90, 35)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'chkUsuarioEmbarcacion
        '
        Me.chkUsuarioEmbarcacion.AutoSize = True
        Me.chkUsuarioEmbarcacion.BindearPropiedadControl = Nothing
        Me.chkUsuarioEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.chkUsuarioEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chkUsuarioEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkUsuarioEmbarcacion.IsPK = False
        Me.chkUsuarioEmbarcacion.IsRequired = False
        Me.chkUsuarioEmbarcacion.Key = Nothing
        Me.chkUsuarioEmbarcacion.LabelAsoc = Nothing
        Me.chkUsuarioEmbarcacion.Location = New System.Drawing.Point(28, 115)
        Me.chkUsuarioEmbarcacion.Name = "chkUsuarioEmbarcacion"
        Me.chkUsuarioEmbarcacion.Size = New System.Drawing.Size(117, 17)
        Me.chkUsuarioEmbarcacion.TabIndex = 2
        Me.chkUsuarioEmbarcacion.Text = "Usuario de la cama"
        Me.chkUsuarioEmbarcacion.UseVisualStyleBackColor = True
        '
        'CamasClientesDLG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(263, 195)
        Me.Controls.Add(Me.grbDatosPersonales)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CamasClientesDLG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleccion de Cama"
        Me.grbDatosPersonales.ResumeLayout(False)
        Me.grbDatosPersonales.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbDatosPersonales As System.Windows.Forms.GroupBox
    Protected WithEvents btnAceptar As System.Windows.Forms.Button
    Protected WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents bscCama As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocConyuge As Brivitia.Controles.Label
    Friend WithEvents lblTipo As Brivitia.Controles.Label
    Friend WithEvents cmbTipo As Brivitia.Controles.ComboBox
    Friend WithEvents chkCargos As Brivitia.Controles.CheckBox
    Friend WithEvents chkUsuarioEmbarcacion As Brivitia.Controles.CheckBox
End Class
