Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InmueblesDetalle
    Inherits BaseDetalle

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InmueblesDetalle))
        Me.txtIdInmueble = New Brivitia.Controles.TextBox()
        Me.lblIdInmueble = New Brivitia.Controles.Label()
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog()
        Me.txtDireccion = New Brivitia.Controles.TextBox()
        Me.lblDireccion = New Brivitia.Controles.Label()
        Me.txtSuperficie = New Brivitia.Controles.TextBox()
        Me.lblSuperficie = New Brivitia.Controles.Label()
        Me.cmbSector = New Brivitia.Controles.ComboBox()
        Me.lblSector = New Brivitia.Controles.Label()
        Me.txtCoefPart = New Brivitia.Controles.TextBox()
        Me.lblCoef = New Brivitia.Controles.Label()
        Me.chbPagaExpensas = New Brivitia.Controles.CheckBox()
        Me.txtNumerocatastro = New Brivitia.Controles.TextBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(279, 176)
        Me.btnAceptar.TabIndex = 4
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(365, 176)
        Me.btnCancelar.TabIndex = 5
        '
        'txtIdInmueble
        '
        Me.txtIdInmueble.BindearPropiedadControl = "Text"
        Me.txtIdInmueble.BindearPropiedadEntidad = "IdInmueble"
        Me.txtIdInmueble.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdInmueble.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdInmueble.Formato = ""
        Me.txtIdInmueble.IsDecimal = False
        Me.txtIdInmueble.IsNumber = True
        Me.txtIdInmueble.IsPK = True
        Me.txtIdInmueble.IsRequired = True
        Me.txtIdInmueble.Key = ""
        Me.txtIdInmueble.LabelAsoc = Me.lblIdInmueble
        Me.txtIdInmueble.Location = New System.Drawing.Point(86, 21)
        Me.txtIdInmueble.MaxLength = 12
        Me.txtIdInmueble.Name = "txtIdInmueble"
        Me.txtIdInmueble.Size = New System.Drawing.Size(64, 20)
        Me.txtIdInmueble.TabIndex = 0
        Me.txtIdInmueble.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIdInmueble
        '
        Me.lblIdInmueble.AutoSize = True
        Me.lblIdInmueble.Location = New System.Drawing.Point(19, 24)
        Me.lblIdInmueble.Name = "lblIdInmueble"
        Me.lblIdInmueble.Size = New System.Drawing.Size(44, 13)
        Me.lblIdInmueble.TabIndex = 6
        Me.lblIdInmueble.Text = "Numero"
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "jpg files|*.jpg"
        '
        'txtDireccion
        '
        Me.txtDireccion.BindearPropiedadControl = "Text"
        Me.txtDireccion.BindearPropiedadEntidad = "Direccion"
        Me.txtDireccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDireccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDireccion.Formato = ""
        Me.txtDireccion.IsDecimal = False
        Me.txtDireccion.IsNumber = False
        Me.txtDireccion.IsPK = False
        Me.txtDireccion.IsRequired = True
        Me.txtDireccion.Key = ""
        Me.txtDireccion.LabelAsoc = Me.lblDireccion
        Me.txtDireccion.Location = New System.Drawing.Point(86, 52)
        Me.txtDireccion.MaxLength = 50
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(363, 20)
        Me.txtDireccion.TabIndex = 1
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDireccion.Location = New System.Drawing.Point(19, 55)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(52, 13)
        Me.lblDireccion.TabIndex = 7
        Me.lblDireccion.Text = "Dirección"
        '
        'txtSuperficie
        '
        Me.txtSuperficie.BindearPropiedadControl = "Text"
        Me.txtSuperficie.BindearPropiedadEntidad = "Superficie"
        Me.txtSuperficie.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSuperficie.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSuperficie.Formato = "#,##0.00"
        Me.txtSuperficie.IsDecimal = True
        Me.txtSuperficie.IsNumber = True
        Me.txtSuperficie.IsPK = False
        Me.txtSuperficie.IsRequired = True
        Me.txtSuperficie.Key = ""
        Me.txtSuperficie.LabelAsoc = Me.lblSuperficie
        Me.txtSuperficie.Location = New System.Drawing.Point(86, 81)
        Me.txtSuperficie.MaxLength = 10
        Me.txtSuperficie.Name = "txtSuperficie"
        Me.txtSuperficie.Size = New System.Drawing.Size(64, 20)
        Me.txtSuperficie.TabIndex = 2
        Me.txtSuperficie.Text = "0.00"
        Me.txtSuperficie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSuperficie
        '
        Me.lblSuperficie.AutoSize = True
        Me.lblSuperficie.Location = New System.Drawing.Point(19, 84)
        Me.lblSuperficie.Name = "lblSuperficie"
        Me.lblSuperficie.Size = New System.Drawing.Size(54, 13)
        Me.lblSuperficie.TabIndex = 8
        Me.lblSuperficie.Text = "Superficie"
        '
        'cmbSector
        '
        Me.cmbSector.BindearPropiedadControl = "SelectedValue"
        Me.cmbSector.BindearPropiedadEntidad = "Sector.IdSector"
        Me.cmbSector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSector.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbSector.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbSector.FormattingEnabled = True
        Me.cmbSector.IsPK = False
        Me.cmbSector.IsRequired = True
        Me.cmbSector.Key = Nothing
        Me.cmbSector.LabelAsoc = Nothing
        Me.cmbSector.Location = New System.Drawing.Point(86, 109)
        Me.cmbSector.Name = "cmbSector"
        Me.cmbSector.Size = New System.Drawing.Size(144, 21)
        Me.cmbSector.TabIndex = 3
        '
        'lblSector
        '
        Me.lblSector.AutoSize = True
        Me.lblSector.Location = New System.Drawing.Point(16, 112)
        Me.lblSector.Name = "lblSector"
        Me.lblSector.Size = New System.Drawing.Size(38, 13)
        Me.lblSector.TabIndex = 9
        Me.lblSector.Text = "Sector"
        '
        'txtCoefPart
        '
        Me.txtCoefPart.BindearPropiedadControl = "Text"
        Me.txtCoefPart.BindearPropiedadEntidad = "CoefParticipacion"
        Me.txtCoefPart.Enabled = False
        Me.txtCoefPart.ForeColorFocus = System.Drawing.Color.RoyalBlue
        Me.txtCoefPart.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCoefPart.Formato = "##0.000"
        Me.txtCoefPart.IsDecimal = True
        Me.txtCoefPart.IsNumber = True
        Me.txtCoefPart.IsPK = False
        Me.txtCoefPart.IsRequired = True
        Me.txtCoefPart.Key = ""
        Me.txtCoefPart.LabelAsoc = Me.lblCoef
        Me.txtCoefPart.Location = New System.Drawing.Point(275, 81)
        Me.txtCoefPart.MaxLength = 10
        Me.txtCoefPart.Name = "txtCoefPart"
        Me.txtCoefPart.Size = New System.Drawing.Size(64, 20)
        Me.txtCoefPart.TabIndex = 10
        Me.txtCoefPart.Text = "0.000"
        Me.txtCoefPart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCoef
        '
        Me.lblCoef.AutoSize = True
        Me.lblCoef.Location = New System.Drawing.Point(176, 84)
        Me.lblCoef.Name = "lblCoef"
        Me.lblCoef.Size = New System.Drawing.Size(93, 13)
        Me.lblCoef.TabIndex = 11
        Me.lblCoef.Text = "Coef-Participacion"
        '
        'chbPagaExpensas
        '
        Me.chbPagaExpensas.AutoSize = True
        Me.chbPagaExpensas.BindearPropiedadControl = "Checked"
        Me.chbPagaExpensas.BindearPropiedadEntidad = "PagaExpensas"
        Me.chbPagaExpensas.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbPagaExpensas.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPagaExpensas.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPagaExpensas.IsPK = False
        Me.chbPagaExpensas.IsRequired = False
        Me.chbPagaExpensas.Key = Nothing
        Me.chbPagaExpensas.LabelAsoc = Nothing
        Me.chbPagaExpensas.Location = New System.Drawing.Point(346, 23)
        Me.chbPagaExpensas.Name = "chbPagaExpensas"
        Me.chbPagaExpensas.Size = New System.Drawing.Size(100, 17)
        Me.chbPagaExpensas.TabIndex = 12
        Me.chbPagaExpensas.Text = "Paga Expensas"
        Me.chbPagaExpensas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbPagaExpensas.UseVisualStyleBackColor = True
        '
        'txtNumerocatastro
        '
        Me.txtNumerocatastro.BindearPropiedadControl = "Text"
        Me.txtNumerocatastro.BindearPropiedadEntidad = "NumeroCatastro"
        Me.txtNumerocatastro.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumerocatastro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumerocatastro.Formato = ""
        Me.txtNumerocatastro.IsDecimal = False
        Me.txtNumerocatastro.IsNumber = False
        Me.txtNumerocatastro.IsPK = False
        Me.txtNumerocatastro.IsRequired = True
        Me.txtNumerocatastro.Key = ""
        Me.txtNumerocatastro.LabelAsoc = Me.Label1
        Me.txtNumerocatastro.Location = New System.Drawing.Point(108, 141)
        Me.txtNumerocatastro.MaxLength = 20
        Me.txtNumerocatastro.Name = "txtNumerocatastro"
        Me.txtNumerocatastro.Size = New System.Drawing.Size(212, 20)
        Me.txtNumerocatastro.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(19, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Numero Catastro"
        '
        'InmueblesDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(461, 218)
        Me.Controls.Add(Me.txtNumerocatastro)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chbPagaExpensas)
        Me.Controls.Add(Me.txtCoefPart)
        Me.Controls.Add(Me.lblCoef)
        Me.Controls.Add(Me.cmbSector)
        Me.Controls.Add(Me.lblSector)
        Me.Controls.Add(Me.txtSuperficie)
        Me.Controls.Add(Me.lblSuperficie)
        Me.Controls.Add(Me.txtDireccion)
        Me.Controls.Add(Me.lblDireccion)
        Me.Controls.Add(Me.lblIdInmueble)
        Me.Controls.Add(Me.txtIdInmueble)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "InmueblesDetalle"
        Me.Text = "Lote"
        Me.Controls.SetChildIndex(Me.txtIdInmueble, 0)
        Me.Controls.SetChildIndex(Me.lblIdInmueble, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.lblDireccion, 0)
        Me.Controls.SetChildIndex(Me.txtDireccion, 0)
        Me.Controls.SetChildIndex(Me.lblSuperficie, 0)
        Me.Controls.SetChildIndex(Me.txtSuperficie, 0)
        Me.Controls.SetChildIndex(Me.lblSector, 0)
        Me.Controls.SetChildIndex(Me.cmbSector, 0)
        Me.Controls.SetChildIndex(Me.lblCoef, 0)
        Me.Controls.SetChildIndex(Me.txtCoefPart, 0)
        Me.Controls.SetChildIndex(Me.chbPagaExpensas, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.txtNumerocatastro, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIdInmueble As Brivitia.Controles.TextBox
    Friend WithEvents lblIdInmueble As Brivitia.Controles.Label
    Friend WithEvents ofdArchivos As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtDireccion As Brivitia.Controles.TextBox
    Friend WithEvents lblDireccion As Brivitia.Controles.Label
    Friend WithEvents txtSuperficie As Brivitia.Controles.TextBox
    Friend WithEvents lblSuperficie As Brivitia.Controles.Label
    Friend WithEvents cmbSector As Brivitia.Controles.ComboBox
    Friend WithEvents lblSector As Brivitia.Controles.Label
    Friend WithEvents txtCoefPart As Brivitia.Controles.TextBox
    Friend WithEvents lblCoef As Brivitia.Controles.Label
    Friend WithEvents chbPagaExpensas As Brivitia.Controles.CheckBox
    Friend WithEvents txtNumerocatastro As Brivitia.Controles.TextBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
End Class
End Namespace
