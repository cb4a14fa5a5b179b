<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoriasSociosDetalle

#Region "Metodos Generados"

    'Descripción: BaseDetalle reemplaza al método Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CategoriasSociosDetalle))
    Me.txtIdCategoriaSocio = New Brivitia.Controles.TextBox()
    Me.lblIdCategoriaSocio = New Brivitia.Controles.Label()
    Me.lblNombreCategoriaSocio = New Brivitia.Controles.Label()
    Me.txtNombreCategoriaSocio = New Brivitia.Controles.TextBox()
    Me.lblImporteCuota = New Brivitia.Controles.Label()
    Me.lblDetalleExtra = New Brivitia.Controles.Label()
    Me.TextBox2 = New Brivitia.Controles.TextBox()
    Me.txtImporteCuota = New Brivitia.Controles.TextBox()
    Me.IdCategoriaMayorEdad = New Brivitia.Controles.Label()
    Me.cboCategoria = New Brivitia.Controles.ComboBox()
    Me.chbCategoria = New Brivitia.Controles.CheckBox()
    Me.chbPuedeJugarGolf = New Brivitia.Controles.CheckBox()
    Me.SuspendLayout()
    '
    'btnAceptar
    '
    Me.btnAceptar.Location = New System.Drawing.Point(136, 195)
    Me.btnAceptar.TabIndex = 11
    '
    'btnCancelar
    '
    Me.btnCancelar.Location = New System.Drawing.Point(222, 195)
    Me.btnCancelar.TabIndex = 12
    '
    'txtIdCategoriaSocio
    '
    Me.txtIdCategoriaSocio.BindearPropiedadControl = "Text"
    Me.txtIdCategoriaSocio.BindearPropiedadEntidad = "IdCategoriaSocio"
    Me.txtIdCategoriaSocio.ForeColorFocus = System.Drawing.Color.Red
    Me.txtIdCategoriaSocio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.txtIdCategoriaSocio.Formato = ""
    Me.txtIdCategoriaSocio.IsDecimal = False
    Me.txtIdCategoriaSocio.IsNumber = False
    Me.txtIdCategoriaSocio.IsPK = True
    Me.txtIdCategoriaSocio.IsRequired = True
    Me.txtIdCategoriaSocio.Key = ""
    Me.txtIdCategoriaSocio.LabelAsoc = Me.lblIdCategoriaSocio
    Me.txtIdCategoriaSocio.Location = New System.Drawing.Point(98, 19)
    Me.txtIdCategoriaSocio.MaxLength = 4
    Me.txtIdCategoriaSocio.Name = "txtIdCategoriaSocio"
    Me.txtIdCategoriaSocio.Size = New System.Drawing.Size(62, 20)
    Me.txtIdCategoriaSocio.TabIndex = 1
    Me.txtIdCategoriaSocio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'lblIdCategoriaSocio
    '
    Me.lblIdCategoriaSocio.AutoSize = True
    Me.lblIdCategoriaSocio.Location = New System.Drawing.Point(14, 20)
    Me.lblIdCategoriaSocio.Name = "lblIdCategoriaSocio"
    Me.lblIdCategoriaSocio.Size = New System.Drawing.Size(40, 13)
    Me.lblIdCategoriaSocio.TabIndex = 0
    Me.lblIdCategoriaSocio.Text = "Codigo"
    '
    'lblNombreCategoriaSocio
    '
    Me.lblNombreCategoriaSocio.AutoSize = True
    Me.lblNombreCategoriaSocio.Location = New System.Drawing.Point(14, 48)
    Me.lblNombreCategoriaSocio.Name = "lblNombreCategoriaSocio"
    Me.lblNombreCategoriaSocio.Size = New System.Drawing.Size(44, 13)
    Me.lblNombreCategoriaSocio.TabIndex = 2
    Me.lblNombreCategoriaSocio.Text = "Nombre"
    '
    'txtNombreCategoriaSocio
    '
    Me.txtNombreCategoriaSocio.BindearPropiedadControl = "Text"
    Me.txtNombreCategoriaSocio.BindearPropiedadEntidad = "NombreCategoriaSocio"
    Me.txtNombreCategoriaSocio.ForeColorFocus = System.Drawing.Color.Red
    Me.txtNombreCategoriaSocio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.txtNombreCategoriaSocio.Formato = ""
    Me.txtNombreCategoriaSocio.IsDecimal = False
    Me.txtNombreCategoriaSocio.IsNumber = False
    Me.txtNombreCategoriaSocio.IsPK = False
    Me.txtNombreCategoriaSocio.IsRequired = True
    Me.txtNombreCategoriaSocio.Key = ""
    Me.txtNombreCategoriaSocio.LabelAsoc = Me.lblNombreCategoriaSocio
    Me.txtNombreCategoriaSocio.Location = New System.Drawing.Point(98, 45)
    Me.txtNombreCategoriaSocio.MaxLength = 20
    Me.txtNombreCategoriaSocio.Name = "txtNombreCategoriaSocio"
    Me.txtNombreCategoriaSocio.Size = New System.Drawing.Size(164, 20)
    Me.txtNombreCategoriaSocio.TabIndex = 3
    '
    'lblImporteCuota
    '
    Me.lblImporteCuota.AutoSize = True
    Me.lblImporteCuota.Location = New System.Drawing.Point(13, 75)
    Me.lblImporteCuota.Name = "lblImporteCuota"
    Me.lblImporteCuota.Size = New System.Drawing.Size(42, 13)
    Me.lblImporteCuota.TabIndex = 4
    Me.lblImporteCuota.Text = "Importe"
    '
    'lblDetalleExtra
    '
    Me.lblDetalleExtra.AutoSize = True
    Me.lblDetalleExtra.Location = New System.Drawing.Point(14, 105)
    Me.lblDetalleExtra.Name = "lblDetalleExtra"
    Me.lblDetalleExtra.Size = New System.Drawing.Size(40, 13)
    Me.lblDetalleExtra.TabIndex = 6
    Me.lblDetalleExtra.Text = "Detalle"
    '
    'TextBox2
    '
    Me.TextBox2.BindearPropiedadControl = "Text"
    Me.TextBox2.BindearPropiedadEntidad = "DetalleExtra"
    Me.TextBox2.ForeColorFocus = System.Drawing.Color.Red
    Me.TextBox2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.TextBox2.Formato = ""
    Me.TextBox2.IsDecimal = False
    Me.TextBox2.IsNumber = False
    Me.TextBox2.IsPK = False
    Me.TextBox2.IsRequired = False
    Me.TextBox2.Key = ""
    Me.TextBox2.LabelAsoc = Me.lblDetalleExtra
    Me.TextBox2.Location = New System.Drawing.Point(98, 101)
    Me.TextBox2.MaxLength = 25
    Me.TextBox2.Name = "TextBox2"
    Me.TextBox2.Size = New System.Drawing.Size(203, 20)
    Me.TextBox2.TabIndex = 7
    '
    'txtImporteCuota
    '
    Me.txtImporteCuota.BindearPropiedadControl = "Text"
    Me.txtImporteCuota.BindearPropiedadEntidad = "ImporteCuota"
    Me.txtImporteCuota.ForeColorFocus = System.Drawing.Color.Red
    Me.txtImporteCuota.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.txtImporteCuota.Formato = ""
    Me.txtImporteCuota.IsDecimal = True
    Me.txtImporteCuota.IsNumber = True
    Me.txtImporteCuota.IsPK = False
    Me.txtImporteCuota.IsRequired = True
    Me.txtImporteCuota.Key = ""
    Me.txtImporteCuota.LabelAsoc = Me.lblImporteCuota
    Me.txtImporteCuota.Location = New System.Drawing.Point(98, 74)
    Me.txtImporteCuota.MaxLength = 6
    Me.txtImporteCuota.Name = "txtImporteCuota"
    Me.txtImporteCuota.Size = New System.Drawing.Size(62, 20)
    Me.txtImporteCuota.TabIndex = 5
    Me.txtImporteCuota.Text = "0.00"
    Me.txtImporteCuota.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'IdCategoriaMayorEdad
    '
    Me.IdCategoriaMayorEdad.AutoSize = True
    Me.IdCategoriaMayorEdad.Location = New System.Drawing.Point(14, 132)
    Me.IdCategoriaMayorEdad.Name = "IdCategoriaMayorEdad"
    Me.IdCategoriaMayorEdad.Size = New System.Drawing.Size(64, 13)
    Me.IdCategoriaMayorEdad.TabIndex = 8
    Me.IdCategoriaMayorEdad.Text = "Mayor Edad"
    '
    'cboCategoria
    '
    Me.cboCategoria.BindearPropiedadControl = "SelectedValue"
    Me.cboCategoria.BindearPropiedadEntidad = "IdCategoriaMayorEdad"
    Me.cboCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboCategoria.ForeColorFocus = System.Drawing.Color.Red
    Me.cboCategoria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.cboCategoria.FormattingEnabled = True
    Me.cboCategoria.IsPK = False
    Me.cboCategoria.IsRequired = False
    Me.cboCategoria.Key = Nothing
    Me.cboCategoria.LabelAsoc = Me.IdCategoriaMayorEdad
    Me.cboCategoria.Location = New System.Drawing.Point(116, 128)
    Me.cboCategoria.Name = "cboCategoria"
    Me.cboCategoria.Size = New System.Drawing.Size(186, 21)
    Me.cboCategoria.TabIndex = 10
    '
    'chbCategoria
    '
    Me.chbCategoria.AutoSize = True
    Me.chbCategoria.BindearPropiedadControl = Nothing
    Me.chbCategoria.BindearPropiedadEntidad = Nothing
    Me.chbCategoria.Checked = True
    Me.chbCategoria.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chbCategoria.ForeColorFocus = System.Drawing.Color.Red
    Me.chbCategoria.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
    Me.chbCategoria.IsPK = False
    Me.chbCategoria.IsRequired = False
    Me.chbCategoria.Key = Nothing
    Me.chbCategoria.LabelAsoc = Nothing
    Me.chbCategoria.Location = New System.Drawing.Point(98, 131)
    Me.chbCategoria.Name = "chbCategoria"
    Me.chbCategoria.Size = New System.Drawing.Size(15, 14)
    Me.chbCategoria.TabIndex = 9
    Me.chbCategoria.UseVisualStyleBackColor = True
    '
    'chbPuedeJugarGolf
    '
    Me.chbPuedeJugarGolf.AutoSize = True
    Me.chbPuedeJugarGolf.BindearPropiedadControl = "Checked"
    Me.chbPuedeJugarGolf.BindearPropiedadEntidad = "PuedeJugarGolf"
    Me.chbPuedeJugarGolf.Checked = True
    Me.chbPuedeJugarGolf.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chbPuedeJugarGolf.ForeColorFocus = System.Drawing.Color.Red
    Me.chbPuedeJugarGolf.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
    Me.chbPuedeJugarGolf.IsPK = False
    Me.chbPuedeJugarGolf.IsRequired = False
    Me.chbPuedeJugarGolf.Key = Nothing
    Me.chbPuedeJugarGolf.LabelAsoc = Nothing
    Me.chbPuedeJugarGolf.Location = New System.Drawing.Point(198, 164)
    Me.chbPuedeJugarGolf.Name = "chbPuedeJugarGolf"
    Me.chbPuedeJugarGolf.Size = New System.Drawing.Size(105, 17)
    Me.chbPuedeJugarGolf.TabIndex = 13
    Me.chbPuedeJugarGolf.Text = "Puede jugar Golf"
    Me.chbPuedeJugarGolf.UseVisualStyleBackColor = True
    '
    'CategoriasSociosDetalle
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(315, 230)
    Me.Controls.Add(Me.chbPuedeJugarGolf)
    Me.Controls.Add(Me.chbCategoria)
    Me.Controls.Add(Me.cboCategoria)
    Me.Controls.Add(Me.IdCategoriaMayorEdad)
    Me.Controls.Add(Me.txtImporteCuota)
    Me.Controls.Add(Me.lblDetalleExtra)
    Me.Controls.Add(Me.TextBox2)
    Me.Controls.Add(Me.lblImporteCuota)
    Me.Controls.Add(Me.lblNombreCategoriaSocio)
    Me.Controls.Add(Me.txtNombreCategoriaSocio)
    Me.Controls.Add(Me.lblIdCategoriaSocio)
    Me.Controls.Add(Me.txtIdCategoriaSocio)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "CategoriasSociosDetalle"
    Me.Text = "Categoria de Socio"
    Me.Controls.SetChildIndex(Me.txtIdCategoriaSocio, 0)
    Me.Controls.SetChildIndex(Me.lblIdCategoriaSocio, 0)
    Me.Controls.SetChildIndex(Me.btnCancelar, 0)
    Me.Controls.SetChildIndex(Me.btnAceptar, 0)
    Me.Controls.SetChildIndex(Me.txtNombreCategoriaSocio, 0)
    Me.Controls.SetChildIndex(Me.lblNombreCategoriaSocio, 0)
    Me.Controls.SetChildIndex(Me.lblImporteCuota, 0)
    Me.Controls.SetChildIndex(Me.TextBox2, 0)
    Me.Controls.SetChildIndex(Me.lblDetalleExtra, 0)
    Me.Controls.SetChildIndex(Me.txtImporteCuota, 0)
    Me.Controls.SetChildIndex(Me.IdCategoriaMayorEdad, 0)
    Me.Controls.SetChildIndex(Me.cboCategoria, 0)
    Me.Controls.SetChildIndex(Me.chbCategoria, 0)
    Me.Controls.SetChildIndex(Me.chbPuedeJugarGolf, 0)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents txtIdCategoriaSocio As Controles.TextBox
  Friend WithEvents lblIdCategoriaSocio As Controles.Label
  Friend WithEvents lblNombreCategoriaSocio As Controles.Label
  Friend WithEvents txtNombreCategoriaSocio As Controles.TextBox
  Friend WithEvents lblImporteCuota As Controles.Label
  Friend WithEvents lblDetalleExtra As Controles.Label
  Friend WithEvents TextBox2 As Controles.TextBox
  Friend WithEvents txtImporteCuota As Controles.TextBox
  Friend WithEvents IdCategoriaMayorEdad As Controles.Label
  Friend WithEvents cboCategoria As Controles.ComboBox
  Friend WithEvents chbCategoria As Controles.CheckBox
  Friend WithEvents chbPuedeJugarGolf As Controles.CheckBox

#End Region

End Class
