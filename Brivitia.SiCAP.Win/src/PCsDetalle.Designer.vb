Imports Brivitia.Win
Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PCsDetalle
    Inherits BaseDetalle

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PCsDetalle))
        Me.imlIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.cmbPorterias = New Brivitia.Controles.ComboBox()
        Me.lblPorteria = New Brivitia.Controles.Label()
        Me.txtNombrePC = New Brivitia.Controles.TextBox()
        Me.lblNombrePC = New Brivitia.Controles.Label()
        Me.chbPermiteConectar = New Brivitia.Controles.CheckBox()
        Me.chbConectaAutamaticamente = New Brivitia.Controles.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Location = New System.Drawing.Point(42, 149)
        Me.btnAceptar.TabIndex = 2
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.Location = New System.Drawing.Point(128, 149)
        Me.btnCancelar.TabIndex = 3
        '
        'imlIconos
        '
        Me.imlIconos.ImageStream = CType(resources.GetObject("imlIconos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlIconos.TransparentColor = System.Drawing.Color.Transparent
        Me.imlIconos.Images.SetKeyName(0, "add2.ico")
        Me.imlIconos.Images.SetKeyName(1, "delete2.ico")
        '
        'cmbPorterias
        '
        Me.cmbPorterias.BindearPropiedadControl = "SelectedValue"
        Me.cmbPorterias.BindearPropiedadEntidad = "Porteria.IdPorteria"
        Me.cmbPorterias.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPorterias.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPorterias.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPorterias.FormattingEnabled = True
        Me.cmbPorterias.IsPK = False
        Me.cmbPorterias.IsRequired = True
        Me.cmbPorterias.Key = Nothing
        Me.cmbPorterias.LabelAsoc = Me.lblPorteria
        Me.cmbPorterias.Location = New System.Drawing.Point(79, 44)
        Me.cmbPorterias.Name = "cmbPorterias"
        Me.cmbPorterias.Size = New System.Drawing.Size(143, 21)
        Me.cmbPorterias.TabIndex = 1
        '
        'lblPorteria
        '
        Me.lblPorteria.AutoSize = True
        Me.lblPorteria.LabelAsoc = Nothing
        Me.lblPorteria.Location = New System.Drawing.Point(16, 47)
        Me.lblPorteria.Name = "lblPorteria"
        Me.lblPorteria.Size = New System.Drawing.Size(43, 13)
        Me.lblPorteria.TabIndex = 5
        Me.lblPorteria.Text = "Porteria"
        '
        'txtNombrePC
        '
        Me.txtNombrePC.BindearPropiedadControl = "Text"
        Me.txtNombrePC.BindearPropiedadEntidad = "NombrePC"
        Me.txtNombrePC.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombrePC.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombrePC.Formato = ""
        Me.txtNombrePC.IsDecimal = False
        Me.txtNombrePC.IsNumber = False
        Me.txtNombrePC.IsPK = True
        Me.txtNombrePC.IsRequired = True
        Me.txtNombrePC.Key = ""
        Me.txtNombrePC.LabelAsoc = Me.lblNombrePC
        Me.txtNombrePC.Location = New System.Drawing.Point(79, 15)
        Me.txtNombrePC.MaxLength = 20
        Me.txtNombrePC.Name = "txtNombrePC"
        Me.txtNombrePC.Size = New System.Drawing.Size(143, 20)
        Me.txtNombrePC.TabIndex = 0
        '
        'lblNombrePC
        '
        Me.lblNombrePC.AutoSize = True
        Me.lblNombrePC.LabelAsoc = Nothing
        Me.lblNombrePC.Location = New System.Drawing.Point(16, 18)
        Me.lblNombrePC.Name = "lblNombrePC"
        Me.lblNombrePC.Size = New System.Drawing.Size(61, 13)
        Me.lblNombrePC.TabIndex = 4
        Me.lblNombrePC.Text = "Nombre PC"
        '
        'chbPermiteConectar
        '
        Me.chbPermiteConectar.AutoSize = True
        Me.chbPermiteConectar.BindearPropiedadControl = "Checked"
        Me.chbPermiteConectar.BindearPropiedadEntidad = "PermiteConectar"
        Me.chbPermiteConectar.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPermiteConectar.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPermiteConectar.IsPK = False
        Me.chbPermiteConectar.IsRequired = False
        Me.chbPermiteConectar.Key = Nothing
        Me.chbPermiteConectar.LabelAsoc = Nothing
        Me.chbPermiteConectar.Location = New System.Drawing.Point(34, 21)
        Me.chbPermiteConectar.Name = "chbPermiteConectar"
        Me.chbPermiteConectar.Size = New System.Drawing.Size(107, 17)
        Me.chbPermiteConectar.TabIndex = 103
        Me.chbPermiteConectar.Text = "Permite Conectar"
        Me.chbPermiteConectar.UseVisualStyleBackColor = True
        '
        'chbConectaAutamaticamente
        '
        Me.chbConectaAutamaticamente.AutoSize = True
        Me.chbConectaAutamaticamente.BindearPropiedadControl = "Checked"
        Me.chbConectaAutamaticamente.BindearPropiedadEntidad = "ConectaAutmaticamente"
        Me.chbConectaAutamaticamente.ForeColorFocus = System.Drawing.Color.Red
        Me.chbConectaAutamaticamente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbConectaAutamaticamente.IsPK = False
        Me.chbConectaAutamaticamente.IsRequired = False
        Me.chbConectaAutamaticamente.Key = Nothing
        Me.chbConectaAutamaticamente.LabelAsoc = Nothing
        Me.chbConectaAutamaticamente.Location = New System.Drawing.Point(34, 44)
        Me.chbConectaAutamaticamente.Name = "chbConectaAutamaticamente"
        Me.chbConectaAutamaticamente.Size = New System.Drawing.Size(145, 17)
        Me.chbConectaAutamaticamente.TabIndex = 104
        Me.chbConectaAutamaticamente.Text = "Conecta Autmaticamente"
        Me.chbConectaAutamaticamente.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chbPermiteConectar)
        Me.GroupBox1.Controls.Add(Me.chbConectaAutamaticamente)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(203, 70)
        Me.GroupBox1.TabIndex = 105
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Control de Acceso"
        '
        'PCsDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(245, 186)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtNombrePC)
        Me.Controls.Add(Me.lblNombrePC)
        Me.Controls.Add(Me.cmbPorterias)
        Me.Controls.Add(Me.lblPorteria)
        Me.Name = "PCsDetalle"
        Me.Text = "Porteria PCs"
        Me.Controls.SetChildIndex(Me.lblPorteria, 0)
        Me.Controls.SetChildIndex(Me.cmbPorterias, 0)
        Me.Controls.SetChildIndex(Me.lblNombrePC, 0)
        Me.Controls.SetChildIndex(Me.txtNombrePC, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbPorterias As Brivitia.Controles.ComboBox
    Friend WithEvents lblPorteria As Brivitia.Controles.Label
    Friend WithEvents imlIconos As System.Windows.Forms.ImageList
    Friend WithEvents txtNombrePC As Brivitia.Controles.TextBox
    Friend WithEvents lblNombrePC As Brivitia.Controles.Label
    Friend WithEvents chbPermiteConectar As Brivitia.Controles.CheckBox
    Friend WithEvents chbConectaAutamaticamente As Brivitia.Controles.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
End Namespace
