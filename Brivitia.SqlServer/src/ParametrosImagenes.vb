Imports Brivitia.Datos

''' <summary>
''' SQL de las imágenes de la empresa (tabla ParametrosImagenes).
''' </summary>
Public Class ParametrosImagenes
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function ParametrosImagenes_G1(ByVal idParametro As String) As DataTable
        Return Consultar(_da, "SELECT IdParametro, Imagen FROM ParametrosImagenes WHERE IdParametro = @id", "@id", idParametro)
    End Function

End Class
