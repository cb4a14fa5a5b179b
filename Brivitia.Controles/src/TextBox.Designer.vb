<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextBox
    Inherits System.Windows.Forms.TextBox

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de componentes necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de componentes.  No lo modifique
    'con el editor de código.
    Friend WithEvents erp As System.Windows.Forms.ErrorProvider

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.erp = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.erp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'erp
        '
        CType(Me.erp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
