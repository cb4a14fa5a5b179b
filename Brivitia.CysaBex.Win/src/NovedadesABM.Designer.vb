<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NovedadesABM
    Inherits BaseABM2

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NovedadesABM))
        Me.SuspendLayout()
        '
        'AutoScaleDimensions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        '
        'ClientSize
        '
        Me.ClientSize = New System.Drawing.Size(880, 437)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NovedadesABM"
        Me.Text = "Novedades"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
