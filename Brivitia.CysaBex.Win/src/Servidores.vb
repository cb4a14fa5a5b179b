''' <summary>
''' The start's server chooser (BasePrincipal2 shows it with ShowDialog): the framework's Servidores, which takes the
''' server from Servidor.txt and asks only when the file lists several.
''' </summary>
Public Class Servidores
    Inherits Brivitia.Win.Servidores

    Public Shadows Function ShowDialog() As DialogResult
        Return Elegir()
    End Function
End Class
