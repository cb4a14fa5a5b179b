Imports Brivitia.Datos

''' <summary>
''' The image parameters of the company (logos and the like, table ParametrosImagenes).
''' </summary>
Public Class ParametrosImagenes
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "ParametrosImagenes"
        Me.da = accesoDatos
    End Sub

End Class
