Imports Brivitia.Datos

Public Class TiposComprobantes
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function TiposComprobantes_G1(ByVal idTipoComprobante As String) As DataTable
        Return Consultar(_da, "SELECT * FROM TiposComprobantes WHERE IdTipoComprobante = @id", "@id", idTipoComprobante)
    End Function

    ''' <summary>The voucher types of a group (every one when grupo is empty), by id.</summary>
    Public Function TiposComprobantes_GPorGrupo(ByVal grupo As String) As DataTable
        Return Consultar(_da, "SELECT IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos FROM TiposComprobantes WHERE @grupo = '' OR Grupo = @grupo ORDER BY IdTipoComprobante",
                         "@grupo", If(grupo, ""))
    End Function

    ''' <summary>The groups of the voucher types (Grupo), by name.</summary>
    Public Function TiposComprobantes_GGrupos() As DataTable
        Return GetDataTable("SELECT DISTINCT Grupo FROM TiposComprobantes WHERE Grupo IS NOT NULL ORDER BY Grupo")
    End Function

End Class
