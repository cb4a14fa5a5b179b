Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposDocumentosControlDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TiposDocumentosControlDetalle))
        Me.txtIdTipoDocumentodControl = New Brivitia.Controles.TextBox
        Me.lblIdMarcaVehiculo = New Brivitia.Controles.Label
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog
        Me.lblNombreMarcaVehiculo = New Brivitia.Controles.Label
        Me.txtNombreTipoDocumentoControl = New Brivitia.Controles.TextBox
        Me.lblTipo = New Brivitia.Controles.Label
        Me.optPersona = New Brivitia.Controles.RadioButton
        Me.optEmpresa = New Brivitia.Controles.RadioButton
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(219, 107)
        Me.btnAceptar.TabIndex = 7
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(305, 107)
        Me.btnCancelar.TabIndex = 8
        '
        'txtIdTipoDocumentodControl
        '
        Me.txtIdTipoDocumentodControl.BindearPropiedadControl = "Text"
        Me.txtIdTipoDocumentodControl.BindearPropiedadEntidad = "IdTipoDocumentoControl"
        Me.txtIdTipoDocumentodControl.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdTipoDocumentodControl.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdTipoDocumentodControl.Formato = ""
        Me.txtIdTipoDocumentodControl.IsDecimal = False
        Me.txtIdTipoDocumentodControl.IsNumber = True
        Me.txtIdTipoDocumentodControl.IsPK = True
        Me.txtIdTipoDocumentodControl.IsRequired = True
        Me.txtIdTipoDocumentodControl.Key = ""
        Me.txtIdTipoDocumentodControl.LabelAsoc = Me.lblIdMarcaVehiculo
        Me.txtIdTipoDocumentodControl.Location = New System.Drawing.Point(87, 18)
        Me.txtIdTipoDocumentodControl.MaxLength = 5
        Me.txtIdTipoDocumentodControl.Name = "txtIdTipoDocumentodControl"
        Me.txtIdTipoDocumentodControl.Size = New System.Drawing.Size(84, 20)
        Me.txtIdTipoDocumentodControl.TabIndex = 1
        Me.txtIdTipoDocumentodControl.Text = "0"
        Me.txtIdTipoDocumentodControl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIdMarcaVehiculo
        '
        Me.lblIdMarcaVehiculo.AutoSize = True
        Me.lblIdMarcaVehiculo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblIdMarcaVehiculo.Location = New System.Drawing.Point(18, 21)
        Me.lblIdMarcaVehiculo.Name = "lblIdMarcaVehiculo"
        Me.lblIdMarcaVehiculo.Size = New System.Drawing.Size(44, 13)
        Me.lblIdMarcaVehiculo.TabIndex = 0
        Me.lblIdMarcaVehiculo.Text = "Numero"
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "jpg files|*.jpg"
        '
        'lblNombreMarcaVehiculo
        '
        Me.lblNombreMarcaVehiculo.AutoSize = True
        Me.lblNombreMarcaVehiculo.Location = New System.Drawing.Point(18, 50)
        Me.lblNombreMarcaVehiculo.Name = "lblNombreMarcaVehiculo"
        Me.lblNombreMarcaVehiculo.Size = New System.Drawing.Size(63, 13)
        Me.lblNombreMarcaVehiculo.TabIndex = 2
        Me.lblNombreMarcaVehiculo.Text = "Descripcion"
        '
        'txtNombreTipoDocumentoControl
        '
        Me.txtNombreTipoDocumentoControl.BindearPropiedadControl = "Text"
        Me.txtNombreTipoDocumentoControl.BindearPropiedadEntidad = "NombreTipoDocumentoControl"
        Me.txtNombreTipoDocumentoControl.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreTipoDocumentoControl.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreTipoDocumentoControl.Formato = ""
        Me.txtNombreTipoDocumentoControl.IsDecimal = False
        Me.txtNombreTipoDocumentoControl.IsNumber = False
        Me.txtNombreTipoDocumentoControl.IsPK = False
        Me.txtNombreTipoDocumentoControl.IsRequired = True
        Me.txtNombreTipoDocumentoControl.Key = ""
        Me.txtNombreTipoDocumentoControl.LabelAsoc = Me.lblNombreMarcaVehiculo
        Me.txtNombreTipoDocumentoControl.Location = New System.Drawing.Point(87, 47)
        Me.txtNombreTipoDocumentoControl.MaxLength = 50
        Me.txtNombreTipoDocumentoControl.Name = "txtNombreTipoDocumentoControl"
        Me.txtNombreTipoDocumentoControl.Size = New System.Drawing.Size(297, 20)
        Me.txtNombreTipoDocumentoControl.TabIndex = 3
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Location = New System.Drawing.Point(39, 84)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(28, 13)
        Me.lblTipo.TabIndex = 4
        Me.lblTipo.Text = "Tipo"
        '
        'optPersona
        '
        Me.optPersona.AutoSize = True
        Me.optPersona.BindearPropiedadControl = Nothing
        Me.optPersona.BindearPropiedadEntidad = Nothing
        Me.optPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.optPersona.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.optPersona.IsPK = False
        Me.optPersona.IsRequired = False
        Me.optPersona.Key = Nothing
        Me.optPersona.LabelAsoc = Nothing
        Me.optPersona.Location = New System.Drawing.Point(187, 82)
        Me.optPersona.Name = "optPersona"
        Me.optPersona.Size = New System.Drawing.Size(64, 17)
        Me.optPersona.TabIndex = 6
        Me.optPersona.Text = "Persona"
        Me.optPersona.UseVisualStyleBackColor = True
        '
        'optEmpresa
        '
        Me.optEmpresa.AutoSize = True
        Me.optEmpresa.BindearPropiedadControl = Nothing
        Me.optEmpresa.BindearPropiedadEntidad = Nothing
        Me.optEmpresa.Checked = True
        Me.optEmpresa.ForeColorFocus = System.Drawing.Color.Red
        Me.optEmpresa.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.optEmpresa.IsPK = False
        Me.optEmpresa.IsRequired = False
        Me.optEmpresa.Key = Nothing
        Me.optEmpresa.LabelAsoc = Nothing
        Me.optEmpresa.Location = New System.Drawing.Point(87, 82)
        Me.optEmpresa.Name = "optEmpresa"
        Me.optEmpresa.Size = New System.Drawing.Size(66, 17)
        Me.optEmpresa.TabIndex = 5
        Me.optEmpresa.TabStop = True
        Me.optEmpresa.Text = "Empresa"
        Me.optEmpresa.UseVisualStyleBackColor = True
        '
        'TiposDocumentosControlDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(398, 142)
        Me.Controls.Add(Me.lblTipo)
        Me.Controls.Add(Me.optPersona)
        Me.Controls.Add(Me.optEmpresa)
        Me.Controls.Add(Me.lblNombreMarcaVehiculo)
        Me.Controls.Add(Me.txtNombreTipoDocumentoControl)
        Me.Controls.Add(Me.lblIdMarcaVehiculo)
        Me.Controls.Add(Me.txtIdTipoDocumentodControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TiposDocumentosControlDetalle"
        Me.Text = "Tipo Documentos a Controlar"
        Me.Controls.SetChildIndex(Me.txtIdTipoDocumentodControl, 0)
        Me.Controls.SetChildIndex(Me.lblIdMarcaVehiculo, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtNombreTipoDocumentoControl, 0)
        Me.Controls.SetChildIndex(Me.lblNombreMarcaVehiculo, 0)
        Me.Controls.SetChildIndex(Me.optEmpresa, 0)
        Me.Controls.SetChildIndex(Me.optPersona, 0)
        Me.Controls.SetChildIndex(Me.lblTipo, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIdTipoDocumentodControl As Brivitia.Controles.TextBox
    Friend WithEvents lblIdMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents ofdArchivos As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblNombreMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtNombreTipoDocumentoControl As Brivitia.Controles.TextBox
    Friend WithEvents lblTipo As Brivitia.Controles.Label
    Friend WithEvents optPersona As Brivitia.Controles.RadioButton
    Friend WithEvents optEmpresa As Brivitia.Controles.RadioButton
End Class
End Namespace
