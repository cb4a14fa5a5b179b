Imports Brivitia.Datos

Public Class Bancos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Selects by IdBanco, so the table holds the matching bank or no rows.
    ''' </summary>
    Public Function Bancos_G1(ByVal idBanco As Integer) As DataTable
        Return Consultar(_da, "SELECT IdBanco, NombreBanco, Empresa, Convenio, Servicio FROM Bancos WHERE IdBanco = @id", "@id", idBanco)
    End Function

End Class
