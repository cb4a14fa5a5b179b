<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Buscador2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
            _ayudaSeleccion.Dispose()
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Buscador2))
        Me.imgIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.btnBuscar = New Button
        Me.txtTexto = New TextBox
        Me.erp = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.erp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgIconos
        '
        Me.imgIconos.ImageStream = CType(resources.GetObject("imgIconos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIconos.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIconos.Images.SetKeyName(0, "help2.ico")
        Me.imgIconos.Images.SetKeyName(1, "find.ico")
        '
        'btnBuscar
        '
        Me.btnBuscar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuscar.ImageIndex = 1
        Me.btnBuscar.ImageList = Me.imgIconos
        Me.btnBuscar.Location = New System.Drawing.Point(149, 0)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(28, 20)
        Me.btnBuscar.TabIndex = 4
        Me.btnBuscar.TabStop = False
        Me.btnBuscar.UseVisualStyleBackColor = True
        '
        'txtTexto
        '
        Me.txtTexto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTexto.BindearPropiedadControl = Nothing
        Me.txtTexto.BindearPropiedadEntidad = Nothing
        Me.txtTexto.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTexto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTexto.Formato = ""
        Me.txtTexto.IsDecimal = False
        Me.txtTexto.IsNumber = False
        Me.txtTexto.IsPK = False
        Me.txtTexto.IsRequired = False
        Me.txtTexto.Key = ""
        Me.txtTexto.LabelAsoc = Nothing
        Me.txtTexto.Location = New System.Drawing.Point(0, 0)
        Me.txtTexto.Name = "txtTexto"
        Me.txtTexto.Size = New System.Drawing.Size(149, 20)
        Me.txtTexto.TabIndex = 1
        '
        'erp
        '
        Me.erp.ContainerControl = Me
        '
        'Buscador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.txtTexto)
        Me.Name = "Buscador"
        Me.Size = New System.Drawing.Size(177, 20)
        CType(Me.erp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTexto As TextBox
    Friend WithEvents btnBuscar As Button
    Friend WithEvents imgIconos As System.Windows.Forms.ImageList
    Friend WithEvents erp As System.Windows.Forms.ErrorProvider

End Class
