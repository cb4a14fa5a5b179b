Imports Brivitia.Datos

Public Class TiposDocumento
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function TiposDocumento_G1(ByVal tipoDocumento As String) As DataTable
        Return Consultar(_da, "SELECT TipoDocumento, NombreTipoDocumento FROM TiposDocumento WHERE TipoDocumento = @tipo", "@tipo", tipoDocumento)
    End Function

End Class
