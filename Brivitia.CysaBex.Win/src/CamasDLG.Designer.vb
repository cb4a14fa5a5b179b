<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CamasDLG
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
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grbDatosPersonales = New System.Windows.Forms.GroupBox()
        Me.bscCama = New Brivitia.Controles.Buscador()
        Me.lblNroDocConyuge = New Brivitia.Controles.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.grbDatosPersonales.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDatosPersonales
        '
        Me.grbDatosPersonales.Controls.Add(Me.bscCama)
        Me.grbDatosPersonales.Controls.Add(Me.lblNroDocConyuge)
        Me.grbDatosPersonales.Controls.Add(Me.btnAceptar)
        Me.grbDatosPersonales.Controls.Add(Me.btnCancelar)
        Me.grbDatosPersonales.Location = New System.Drawing.Point(4, 2)
        Me.grbDatosPersonales.Name = "grbDatosPersonales"
        Me.grbDatosPersonales.Size = New System.Drawing.Size(255, 152)
        Me.grbDatosPersonales.TabIndex = 0
        Me.grbDatosPersonales.TabStop = False
        '
        'bscCama
        '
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
        Me.bscCama.Location = New System.Drawing.Point(20, 39)
        Me.bscCama.Name = "bscCama"
        Me.bscCama.Selecciono = False
        Me.bscCama.Size = New System.Drawing.Size(128, 20)
        Me.bscCama.TabIndex = 1
        Me.bscCama.Titulo = Nothing
        '
        'lblNroDocConyuge
        '
        Me.lblNroDocConyuge.AutoSize = True
        Me.lblNroDocConyuge.Location = New System.Drawing.Point(19, 25)
        Me.lblNroDocConyuge.Name = "lblNroDocConyuge"
        Me.lblNroDocConyuge.Size = New System.Drawing.Size(34, 13)
        Me.lblNroDocConyuge.TabIndex = 0
        Me.lblNroDocConyuge.Text = "Cama"
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Image = My.Resources.Resources.ok_321
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(50, 107)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(90, 35)
        Me.btnAceptar.TabIndex = 2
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
        Me.btnCancelar.Location = New System.Drawing.Point(143, 107)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(90, 35)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'CamasDLG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(273, 158)
        Me.Controls.Add(Me.grbDatosPersonales)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CamasDLG"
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
End Class
