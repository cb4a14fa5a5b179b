<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoriasActividadesDetalle
    Inherits Brivitia.Win.BaseDetalle

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CategoriasActividadesDetalle))
        Me.txtIdCobrador = New Brivitia.Controles.TextBox()
        Me.lblIdCobrador = New Brivitia.Controles.Label()
        Me.lblNombreCobrador = New Brivitia.Controles.Label()
        Me.txtNombreCobrador = New Brivitia.Controles.TextBox()
        Me.cboActividad = New Brivitia.Controles.ComboBox()
        Me.IdCategoriaMayorEdad = New Brivitia.Controles.Label()
        Me.txtImporteCuota = New Brivitia.Controles.TextBox()
        Me.lblImporteCuota = New Brivitia.Controles.Label()
        Me.bscProducto2 = New Brivitia.Controles.Buscador2()
        Me.bscCodigoProducto2 = New Brivitia.Controles.Buscador2()
        Me.lblConcepto = New Brivitia.Controles.Label()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(425, 173)
        Me.btnAceptar.TabIndex = 8
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(513, 173)
        Me.btnCancelar.TabIndex = 9
        '
        'btnCopiar
        '
        Me.btnCopiar.Location = New System.Drawing.Point(324, 173)
        '
        'btnAplicar
        '
        Me.btnAplicar.Location = New System.Drawing.Point(264, 173)
        '
        'txtIdCobrador
        '
        Me.txtIdCobrador.BindearPropiedadControl = "Text"
        Me.txtIdCobrador.BindearPropiedadEntidad = "IdCategoriaActividad"
        Me.txtIdCobrador.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdCobrador.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdCobrador.Formato = ""
        Me.txtIdCobrador.IsDecimal = False
        Me.txtIdCobrador.IsNumber = True
        Me.txtIdCobrador.IsPK = True
        Me.txtIdCobrador.IsRequired = True
        Me.txtIdCobrador.Key = ""
        Me.txtIdCobrador.LabelAsoc = Me.lblIdCobrador
        Me.txtIdCobrador.Location = New System.Drawing.Point(71, 50)
        Me.txtIdCobrador.MaxLength = 4
        Me.txtIdCobrador.Name = "txtIdCobrador"
        Me.txtIdCobrador.Size = New System.Drawing.Size(62, 20)
        Me.txtIdCobrador.TabIndex = 3
        Me.txtIdCobrador.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIdCobrador
        '
        Me.lblIdCobrador.AutoSize = True
        Me.lblIdCobrador.LabelAsoc = Nothing
        Me.lblIdCobrador.Location = New System.Drawing.Point(14, 53)
        Me.lblIdCobrador.Name = "lblIdCobrador"
        Me.lblIdCobrador.Size = New System.Drawing.Size(40, 13)
        Me.lblIdCobrador.TabIndex = 2
        Me.lblIdCobrador.Text = "Codigo"
        '
        'lblNombreCobrador
        '
        Me.lblNombreCobrador.AutoSize = True
        Me.lblNombreCobrador.LabelAsoc = Nothing
        Me.lblNombreCobrador.Location = New System.Drawing.Point(14, 79)
        Me.lblNombreCobrador.Name = "lblNombreCobrador"
        Me.lblNombreCobrador.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreCobrador.TabIndex = 4
        Me.lblNombreCobrador.Text = "Nombre"
        '
        'txtNombreCobrador
        '
        Me.txtNombreCobrador.BindearPropiedadControl = "Text"
        Me.txtNombreCobrador.BindearPropiedadEntidad = "NombreCategoriaActividad"
        Me.txtNombreCobrador.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreCobrador.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreCobrador.Formato = ""
        Me.txtNombreCobrador.IsDecimal = False
        Me.txtNombreCobrador.IsNumber = False
        Me.txtNombreCobrador.IsPK = False
        Me.txtNombreCobrador.IsRequired = True
        Me.txtNombreCobrador.Key = ""
        Me.txtNombreCobrador.LabelAsoc = Me.lblNombreCobrador
        Me.txtNombreCobrador.Location = New System.Drawing.Point(71, 76)
        Me.txtNombreCobrador.MaxLength = 30
        Me.txtNombreCobrador.Name = "txtNombreCobrador"
        Me.txtNombreCobrador.Size = New System.Drawing.Size(220, 20)
        Me.txtNombreCobrador.TabIndex = 5
        '
        'cboActividad
        '
        Me.cboActividad.BindearPropiedadControl = "SelectedValue"
        Me.cboActividad.BindearPropiedadEntidad = "IdActividad"
        Me.cboActividad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActividad.ForeColorFocus = System.Drawing.Color.Red
        Me.cboActividad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboActividad.FormattingEnabled = True
        Me.cboActividad.IsPK = True
        Me.cboActividad.IsRequired = True
        Me.cboActividad.Key = Nothing
        Me.cboActividad.LabelAsoc = Me.IdCategoriaMayorEdad
        Me.cboActividad.Location = New System.Drawing.Point(71, 23)
        Me.cboActividad.Name = "cboActividad"
        Me.cboActividad.Size = New System.Drawing.Size(220, 21)
        Me.cboActividad.TabIndex = 1
        '
        'IdCategoriaMayorEdad
        '
        Me.IdCategoriaMayorEdad.AutoSize = True
        Me.IdCategoriaMayorEdad.LabelAsoc = Nothing
        Me.IdCategoriaMayorEdad.Location = New System.Drawing.Point(14, 26)
        Me.IdCategoriaMayorEdad.Name = "IdCategoriaMayorEdad"
        Me.IdCategoriaMayorEdad.Size = New System.Drawing.Size(51, 13)
        Me.IdCategoriaMayorEdad.TabIndex = 0
        Me.IdCategoriaMayorEdad.Text = "Actividad"
        '
        'txtImporteCuota
        '
        Me.txtImporteCuota.BindearPropiedadControl = "Text"
        Me.txtImporteCuota.BindearPropiedadEntidad = "ImporteCategoriaActividad"
        Me.txtImporteCuota.ForeColorFocus = System.Drawing.Color.Red
        Me.txtImporteCuota.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtImporteCuota.Formato = ""
        Me.txtImporteCuota.IsDecimal = True
        Me.txtImporteCuota.IsNumber = True
        Me.txtImporteCuota.IsPK = False
        Me.txtImporteCuota.IsRequired = True
        Me.txtImporteCuota.Key = ""
        Me.txtImporteCuota.LabelAsoc = Me.lblImporteCuota
        Me.txtImporteCuota.Location = New System.Drawing.Point(71, 102)
        Me.txtImporteCuota.MaxLength = 6
        Me.txtImporteCuota.Name = "txtImporteCuota"
        Me.txtImporteCuota.Size = New System.Drawing.Size(62, 20)
        Me.txtImporteCuota.TabIndex = 7
        Me.txtImporteCuota.Text = "0.00"
        Me.txtImporteCuota.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblImporteCuota
        '
        Me.lblImporteCuota.AutoSize = True
        Me.lblImporteCuota.LabelAsoc = Nothing
        Me.lblImporteCuota.Location = New System.Drawing.Point(16, 105)
        Me.lblImporteCuota.Name = "lblImporteCuota"
        Me.lblImporteCuota.Size = New System.Drawing.Size(42, 13)
        Me.lblImporteCuota.TabIndex = 6
        Me.lblImporteCuota.Text = "Importe"
        '
        'bscProducto2
        '
        Me.bscProducto2.ActivarFiltroEnGrilla = True
        Me.bscProducto2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.bscProducto2.BindearPropiedadControl = Nothing
        Me.bscProducto2.BindearPropiedadEntidad = Nothing
        Me.bscProducto2.ConfigBuscador = Nothing
        Me.bscProducto2.Datos = Nothing
        Me.bscProducto2.FilaDevuelta = Nothing
        Me.bscProducto2.ForeColorFocus = System.Drawing.Color.Red
        Me.bscProducto2.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscProducto2.IsDecimal = False
        Me.bscProducto2.IsNumber = False
        Me.bscProducto2.IsPK = False
        Me.bscProducto2.IsRequired = True
        Me.bscProducto2.Key = ""
        Me.bscProducto2.LabelAsoc = Nothing
        Me.bscProducto2.Location = New System.Drawing.Point(186, 128)
        Me.bscProducto2.MaxLengh = "32767"
        Me.bscProducto2.Name = "bscProducto2"
        Me.bscProducto2.Permitido = True
        Me.bscProducto2.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscProducto2.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscProducto2.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscProducto2.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscProducto2.Selecciono = False
        Me.bscProducto2.Size = New System.Drawing.Size(301, 20)
        Me.bscProducto2.TabIndex = 12
        '
        'bscCodigoProducto2
        '
        Me.bscCodigoProducto2.ActivarFiltroEnGrilla = True
        Me.bscCodigoProducto2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.bscCodigoProducto2.BindearPropiedadControl = Nothing
        Me.bscCodigoProducto2.BindearPropiedadEntidad = Nothing
        Me.bscCodigoProducto2.ConfigBuscador = Nothing
        Me.bscCodigoProducto2.Datos = Nothing
        Me.bscCodigoProducto2.FilaDevuelta = Nothing
        Me.bscCodigoProducto2.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoProducto2.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoProducto2.IsDecimal = False
        Me.bscCodigoProducto2.IsNumber = False
        Me.bscCodigoProducto2.IsPK = False
        Me.bscCodigoProducto2.IsRequired = True
        Me.bscCodigoProducto2.Key = ""
        Me.bscCodigoProducto2.LabelAsoc = Nothing
        Me.bscCodigoProducto2.Location = New System.Drawing.Point(71, 128)
        Me.bscCodigoProducto2.MaxLengh = "32767"
        Me.bscCodigoProducto2.Name = "bscCodigoProducto2"
        Me.bscCodigoProducto2.Permitido = True
        Me.bscCodigoProducto2.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscCodigoProducto2.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscCodigoProducto2.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscCodigoProducto2.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscCodigoProducto2.Selecciono = False
        Me.bscCodigoProducto2.Size = New System.Drawing.Size(115, 20)
        Me.bscCodigoProducto2.TabIndex = 11
        '
        'lblConcepto
        '
        Me.lblConcepto.AutoSize = True
        Me.lblConcepto.LabelAsoc = Nothing
        Me.lblConcepto.Location = New System.Drawing.Point(14, 133)
        Me.lblConcepto.Name = "lblConcepto"
        Me.lblConcepto.Size = New System.Drawing.Size(50, 13)
        Me.lblConcepto.TabIndex = 10
        Me.lblConcepto.Text = "Producto"
        '
        'CategoriasActividadesDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(612, 215)
        Me.Controls.Add(Me.bscProducto2)
        Me.Controls.Add(Me.bscCodigoProducto2)
        Me.Controls.Add(Me.lblConcepto)
        Me.Controls.Add(Me.cboActividad)
        Me.Controls.Add(Me.IdCategoriaMayorEdad)
        Me.Controls.Add(Me.txtImporteCuota)
        Me.Controls.Add(Me.lblImporteCuota)
        Me.Controls.Add(Me.lblNombreCobrador)
        Me.Controls.Add(Me.txtNombreCobrador)
        Me.Controls.Add(Me.lblIdCobrador)
        Me.Controls.Add(Me.txtIdCobrador)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CategoriasActividadesDetalle"
        Me.Text = "Categoría Actividad"
        Me.Controls.SetChildIndex(Me.btnAplicar, 0)
        Me.Controls.SetChildIndex(Me.btnCopiar, 0)
        Me.Controls.SetChildIndex(Me.txtIdCobrador, 0)
        Me.Controls.SetChildIndex(Me.lblIdCobrador, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtNombreCobrador, 0)
        Me.Controls.SetChildIndex(Me.lblNombreCobrador, 0)
        Me.Controls.SetChildIndex(Me.lblImporteCuota, 0)
        Me.Controls.SetChildIndex(Me.txtImporteCuota, 0)
        Me.Controls.SetChildIndex(Me.IdCategoriaMayorEdad, 0)
        Me.Controls.SetChildIndex(Me.cboActividad, 0)
        Me.Controls.SetChildIndex(Me.lblConcepto, 0)
        Me.Controls.SetChildIndex(Me.bscCodigoProducto2, 0)
        Me.Controls.SetChildIndex(Me.bscProducto2, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIdCobrador As Brivitia.Controles.TextBox
    Friend WithEvents lblIdCobrador As Brivitia.Controles.Label
    Friend WithEvents lblNombreCobrador As Brivitia.Controles.Label
    Friend WithEvents txtNombreCobrador As Brivitia.Controles.TextBox
    Friend WithEvents cboActividad As Brivitia.Controles.ComboBox
    Friend WithEvents IdCategoriaMayorEdad As Brivitia.Controles.Label
    Friend WithEvents txtImporteCuota As Brivitia.Controles.TextBox
    Friend WithEvents lblImporteCuota As Brivitia.Controles.Label
    Friend WithEvents bscProducto2 As Brivitia.Controles.Buscador2
    Friend WithEvents bscCodigoProducto2 As Brivitia.Controles.Buscador2
    Friend WithEvents lblConcepto As Brivitia.Controles.Label
End Class
