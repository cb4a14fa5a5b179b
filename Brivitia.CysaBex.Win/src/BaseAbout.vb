''' <summary>
''' The program's "about" window that BasePrincipal2 opens as an MDI child: its name, version and company.
''' </summary>
Public Class BaseAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblInfo As New System.Windows.Forms.Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

    Public Sub New()
        Me.Text = "Acerca de " & My.Application.Info.ProductName
        Me.ClientSize = New Size(320, 120)
        lblInfo.Text = My.Application.Info.AssemblyName & vbCrLf & "Versión " & My.Application.Info.Version.ToString & vbCrLf & My.Application.Info.CompanyName
        Me.Controls.Add(lblInfo)
    End Sub
End Class
