Imports Brivitia.Datos

Public Class TiposDocumento
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The single lookup and the full list share this column list, so both return tables of the
    ''' same shape.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT TipoDocumento, NombreTipoDocumento, EsAutoincremental FROM TiposDocumento"

    Public Function TiposDocumento_G1(ByVal tipoDocumento As String) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE TipoDocumento = @tipo", "@tipo", tipoDocumento)
    End Function

    Public Function TiposDocumento_GA() As DataTable
        ' GetDataTable receives finished SQL with no parameters, which suits this unfiltered list
        ' ordered by code.
        Return GetDataTable(SelectTexto & " ORDER BY TipoDocumento")
    End Function

End Class
