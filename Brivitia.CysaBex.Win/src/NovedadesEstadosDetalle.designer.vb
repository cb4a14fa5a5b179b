<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NovedadesEstadosDetalle
    Inherits BaseDetalle

    'Form invalida a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NovedadesEstadosDetalle))
        Me.txtIdEstadoNovedad = New Brivitia.Controles.TextBox
        Me.lblIdEstadoNovedad = New Brivitia.Controles.Label
        Me.lblNombreEstadoNovedad = New Brivitia.Controles.Label
        Me.txtNombreEstadoNovedad = New Brivitia.Controles.TextBox
        Me.lblPosicion = New Brivitia.Controles.Label
        Me.chbSolicitaUsuario = New Brivitia.Controles.CheckBox
        Me.lblSolicitaUsuario = New Brivitia.Controles.Label
        Me.TextBox1 = New Brivitia.Controles.TextBox
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(195, 126)
        Me.btnAceptar.TabIndex = 8
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(281, 126)
        Me.btnCancelar.TabIndex = 9
        '
        'txtIdEstadoNovedad
        '
        Me.txtIdEstadoNovedad.BindearPropiedadControl = "Text"
        Me.txtIdEstadoNovedad.BindearPropiedadEntidad = "IdEstadoNovedad"
        Me.txtIdEstadoNovedad.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdEstadoNovedad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdEstadoNovedad.Formato = ""
        Me.txtIdEstadoNovedad.IsDecimal = False
        Me.txtIdEstadoNovedad.IsNumber = False
        Me.txtIdEstadoNovedad.IsPK = True
        Me.txtIdEstadoNovedad.IsRequired = True
        Me.txtIdEstadoNovedad.Key = ""
        Me.txtIdEstadoNovedad.LabelAsoc = Me.lblIdEstadoNovedad
        Me.txtIdEstadoNovedad.Location = New System.Drawing.Point(75, 16)
        Me.txtIdEstadoNovedad.MaxLength = 10
        Me.txtIdEstadoNovedad.Name = "txtIdEstadoNovedad"
        Me.txtIdEstadoNovedad.Size = New System.Drawing.Size(105, 20)
        Me.txtIdEstadoNovedad.TabIndex = 0
        '
        'lblIdEstadoNovedad
        '
        Me.lblIdEstadoNovedad.AutoSize = True
        Me.lblIdEstadoNovedad.Location = New System.Drawing.Point(21, 20)
        Me.lblIdEstadoNovedad.Name = "lblIdEstadoNovedad"
        Me.lblIdEstadoNovedad.Size = New System.Drawing.Size(40, 13)
        Me.lblIdEstadoNovedad.TabIndex = 1
        Me.lblIdEstadoNovedad.Text = "Estado"
        '
        'lblNombreEstadoNovedad
        '
        Me.lblNombreEstadoNovedad.AutoSize = True
        Me.lblNombreEstadoNovedad.Location = New System.Drawing.Point(21, 48)
        Me.lblNombreEstadoNovedad.Name = "lblNombreEstadoNovedad"
        Me.lblNombreEstadoNovedad.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreEstadoNovedad.TabIndex = 3
        Me.lblNombreEstadoNovedad.Text = "Nombre"
        '
        'txtNombreEstadoNovedad
        '
        Me.txtNombreEstadoNovedad.BindearPropiedadControl = "Text"
        Me.txtNombreEstadoNovedad.BindearPropiedadEntidad = "NombreEstadoNovedad"
        Me.txtNombreEstadoNovedad.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreEstadoNovedad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreEstadoNovedad.Formato = ""
        Me.txtNombreEstadoNovedad.IsDecimal = False
        Me.txtNombreEstadoNovedad.IsNumber = False
        Me.txtNombreEstadoNovedad.IsPK = False
        Me.txtNombreEstadoNovedad.IsRequired = True
        Me.txtNombreEstadoNovedad.Key = ""
        Me.txtNombreEstadoNovedad.LabelAsoc = Me.lblNombreEstadoNovedad
        Me.txtNombreEstadoNovedad.Location = New System.Drawing.Point(75, 44)
        Me.txtNombreEstadoNovedad.MaxLength = 20
        Me.txtNombreEstadoNovedad.Name = "txtNombreEstadoNovedad"
        Me.txtNombreEstadoNovedad.Size = New System.Drawing.Size(297, 20)
        Me.txtNombreEstadoNovedad.TabIndex = 2
        '
        'lblPosicion
        '
        Me.lblPosicion.AutoSize = True
        Me.lblPosicion.Location = New System.Drawing.Point(21, 75)
        Me.lblPosicion.Name = "lblPosicion"
        Me.lblPosicion.Size = New System.Drawing.Size(47, 13)
        Me.lblPosicion.TabIndex = 5
        Me.lblPosicion.Text = "Posición"
        '
        'chbSolicitaUsuario
        '
        Me.chbSolicitaUsuario.AutoSize = True
        Me.chbSolicitaUsuario.BindearPropiedadControl = "Checked"
        Me.chbSolicitaUsuario.BindearPropiedadEntidad = "SolicitaUsuario"
        Me.chbSolicitaUsuario.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSolicitaUsuario.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSolicitaUsuario.IsPK = False
        Me.chbSolicitaUsuario.IsRequired = False
        Me.chbSolicitaUsuario.Key = Nothing
        Me.chbSolicitaUsuario.LabelAsoc = Me.lblSolicitaUsuario
        Me.chbSolicitaUsuario.Location = New System.Drawing.Point(75, 101)
        Me.chbSolicitaUsuario.Name = "chbSolicitaUsuario"
        Me.chbSolicitaUsuario.Size = New System.Drawing.Size(15, 14)
        Me.chbSolicitaUsuario.TabIndex = 6
        Me.chbSolicitaUsuario.UseVisualStyleBackColor = True
        '
        'lblSolicitaUsuario
        '
        Me.lblSolicitaUsuario.AutoSize = True
        Me.lblSolicitaUsuario.Location = New System.Drawing.Point(18, 101)
        Me.lblSolicitaUsuario.Name = "lblSolicitaUsuario"
        Me.lblSolicitaUsuario.Size = New System.Drawing.Size(43, 13)
        Me.lblSolicitaUsuario.TabIndex = 7
        Me.lblSolicitaUsuario.Text = "Usuario"
        '
        'TextBox1
        '
        Me.TextBox1.BindearPropiedadControl = "Text"
        Me.TextBox1.BindearPropiedadEntidad = "Posicion"
        Me.TextBox1.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox1.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Formato = ""
        Me.TextBox1.IsDecimal = False
        Me.TextBox1.IsNumber = True
        Me.TextBox1.IsPK = False
        Me.TextBox1.IsRequired = True
        Me.TextBox1.Key = ""
        Me.TextBox1.LabelAsoc = Me.lblPosicion
        Me.TextBox1.Location = New System.Drawing.Point(75, 72)
        Me.TextBox1.MaxLength = 3
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(38, 20)
        Me.TextBox1.TabIndex = 4
        '
        'NovedadesEstadosDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(382, 165)
        Me.Controls.Add(Me.lblSolicitaUsuario)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lblPosicion)
        Me.Controls.Add(Me.chbSolicitaUsuario)
        Me.Controls.Add(Me.lblNombreEstadoNovedad)
        Me.Controls.Add(Me.txtNombreEstadoNovedad)
        Me.Controls.Add(Me.lblIdEstadoNovedad)
        Me.Controls.Add(Me.txtIdEstadoNovedad)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NovedadesEstadosDetalle"
        Me.Text = "Estado de Novedad"
        Me.Controls.SetChildIndex(Me.txtIdEstadoNovedad, 0)
        Me.Controls.SetChildIndex(Me.lblIdEstadoNovedad, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtNombreEstadoNovedad, 0)
        Me.Controls.SetChildIndex(Me.lblNombreEstadoNovedad, 0)
        Me.Controls.SetChildIndex(Me.chbSolicitaUsuario, 0)
        Me.Controls.SetChildIndex(Me.lblPosicion, 0)
        Me.Controls.SetChildIndex(Me.TextBox1, 0)
        Me.Controls.SetChildIndex(Me.lblSolicitaUsuario, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIdEstadoNovedad As Brivitia.Controles.TextBox
    Friend WithEvents lblIdEstadoNovedad As Brivitia.Controles.Label
    Friend WithEvents lblNombreEstadoNovedad As Brivitia.Controles.Label
    Friend WithEvents txtNombreEstadoNovedad As Brivitia.Controles.TextBox
    Friend WithEvents lblPosicion As Brivitia.Controles.Label
    Friend WithEvents chbSolicitaUsuario As Brivitia.Controles.CheckBox
    Friend WithEvents lblSolicitaUsuario As Brivitia.Controles.Label
    Friend WithEvents TextBox1 As Brivitia.Controles.TextBox
End Class
