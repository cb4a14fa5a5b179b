<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AccionesDLG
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
        Me.txtNombreCategoriaAccion = New System.Windows.Forms.TextBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.chbSeUtilizaEnCargos = New Brivitia.Controles.CheckBox()
        Me.lblTipo = New Brivitia.Controles.Label()
        Me.cmbTipo = New Brivitia.Controles.ComboBox()
        Me.bscAccion = New Brivitia.Controles.Buscador()
        Me.lblNroDocConyuge = New Brivitia.Controles.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.grbDatosPersonales.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDatosPersonales
        '
        Me.grbDatosPersonales.Controls.Add(Me.txtNombreCategoriaAccion)
        Me.grbDatosPersonales.Controls.Add(Me.Label1)
        Me.grbDatosPersonales.Controls.Add(Me.chbSeUtilizaEnCargos)
        Me.grbDatosPersonales.Controls.Add(Me.lblTipo)
        Me.grbDatosPersonales.Controls.Add(Me.cmbTipo)
        Me.grbDatosPersonales.Controls.Add(Me.bscAccion)
        Me.grbDatosPersonales.Controls.Add(Me.lblNroDocConyuge)
        Me.grbDatosPersonales.Controls.Add(Me.btnAceptar)
        Me.grbDatosPersonales.Controls.Add(Me.btnCancelar)
        Me.grbDatosPersonales.Location = New System.Drawing.Point(4, 2)
        Me.grbDatosPersonales.Name = "grbDatosPersonales"
        Me.grbDatosPersonales.Size = New System.Drawing.Size(244, 180)
        Me.grbDatosPersonales.TabIndex = 0
        Me.grbDatosPersonales.TabStop = False
        '
        'txtNombreCategoriaAccion
        '
        Me.txtNombreCategoriaAccion.Location = New System.Drawing.Point(70, 73)
        Me.txtNombreCategoriaAccion.Name = "txtNombreCategoriaAccion"
        Me.txtNombreCategoriaAccion.ReadOnly = True
        Me.txtNombreCategoriaAccion.Size = New System.Drawing.Size(84, 20)
        Me.txtNombreCategoriaAccion.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(19, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 15)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Pies"
        '
        'chbSeUtilizaEnCargos
        '
        Me.chbSeUtilizaEnCargos.AutoSize = True
        Me.chbSeUtilizaEnCargos.BindearPropiedadControl = "Checked"
        Me.chbSeUtilizaEnCargos.BindearPropiedadEntidad = "SeUtilizaEnCargos"
        Me.chbSeUtilizaEnCargos.Enabled = False
        Me.chbSeUtilizaEnCargos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSeUtilizaEnCargos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSeUtilizaEnCargos.IsPK = False
        Me.chbSeUtilizaEnCargos.IsRequired = False
        Me.chbSeUtilizaEnCargos.Key = Nothing
        Me.chbSeUtilizaEnCargos.LabelAsoc = Nothing
        Me.chbSeUtilizaEnCargos.Location = New System.Drawing.Point(70, 50)
        Me.chbSeUtilizaEnCargos.Name = "chbSeUtilizaEnCargos"
        Me.chbSeUtilizaEnCargos.Size = New System.Drawing.Size(121, 17)
        Me.chbSeUtilizaEnCargos.TabIndex = 2
        Me.chbSeUtilizaEnCargos.Text = "Se Utiliza en Cargos"
        Me.chbSeUtilizaEnCargos.UseVisualStyleBackColor = True
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblTipo.LabelAsoc = Nothing
        Me.lblTipo.Location = New System.Drawing.Point(19, 102)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(31, 15)
        Me.lblTipo.TabIndex = 3
        Me.lblTipo.Text = "Tipo"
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
        Me.cmbTipo.Location = New System.Drawing.Point(70, 99)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(128, 21)
        Me.cmbTipo.TabIndex = 4
        '
        'bscAccion
        '
        Me.bscAccion.AyudaAncho = 608
        Me.bscAccion.BindearPropiedadControl = "Text"
        Me.bscAccion.BindearPropiedadEntidad = "IdCama"
        Me.bscAccion.ColumnasAlineacion = Nothing
        Me.bscAccion.ColumnasAncho = Nothing
        Me.bscAccion.ColumnasFormato = Nothing
        Me.bscAccion.ColumnasOcultas = Nothing
        Me.bscAccion.ColumnasTitulos = Nothing
        Me.bscAccion.Datos = Nothing
        Me.bscAccion.FilaDevuelta = Nothing
        Me.bscAccion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscAccion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscAccion.IsDecimal = False
        Me.bscAccion.IsNumber = False
        Me.bscAccion.IsPK = False
        Me.bscAccion.IsRequired = False
        Me.bscAccion.Key = ""
        Me.bscAccion.LabelAsoc = Me.lblNroDocConyuge
        Me.bscAccion.Location = New System.Drawing.Point(70, 19)
        Me.bscAccion.MaxLengh = "32767"
        Me.bscAccion.Name = "bscAccion"
        Me.bscAccion.Permitido = True
        Me.bscAccion.Selecciono = False
        Me.bscAccion.Size = New System.Drawing.Size(128, 20)
        Me.bscAccion.TabIndex = 1
        Me.bscAccion.Titulo = Nothing
        '
        'lblNroDocConyuge
        '
        Me.lblNroDocConyuge.AutoSize = True
        Me.lblNroDocConyuge.LabelAsoc = Nothing
        Me.lblNroDocConyuge.Location = New System.Drawing.Point(19, 23)
        Me.lblNroDocConyuge.Name = "lblNroDocConyuge"
        Me.lblNroDocConyuge.Size = New System.Drawing.Size(40, 13)
        Me.lblNroDocConyuge.TabIndex = 0
        Me.lblNroDocConyuge.Text = "Acción"
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Image = My.Resources.Resources.ok_321
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(23, 135)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(90, 35)
        Me.btnAceptar.TabIndex = 5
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
        Me.btnCancelar.Location = New System.Drawing.Point(116, 135)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(90, 35)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'AccionesDLG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(255, 186)
        Me.Controls.Add(Me.grbDatosPersonales)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AccionesDLG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleccion de Acción"
        Me.grbDatosPersonales.ResumeLayout(False)
        Me.grbDatosPersonales.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbDatosPersonales As System.Windows.Forms.GroupBox
    Protected WithEvents btnAceptar As System.Windows.Forms.Button
    Protected WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents bscAccion As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocConyuge As Brivitia.Controles.Label
    Friend WithEvents lblTipo As Brivitia.Controles.Label
    Friend WithEvents cmbTipo As Brivitia.Controles.ComboBox
    Friend WithEvents chbSeUtilizaEnCargos As Brivitia.Controles.CheckBox
    Friend WithEvents txtNombreCategoriaAccion As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
End Class
