' Reads one accounting account's id and name by its id, through the DataAccess kept by the Comunes
' base.
Imports Brivitia.Datos

Public Class ContabilidadCuentas
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function ContabilidadCuentas_G1(ByVal idCuenta As Long) As DataTable
        ' Reads only the id and name columns.
        Return Consultar(_da, "SELECT IdCuenta, NombreCuenta FROM ContabilidadCuentas WHERE IdCuenta = @id", "@id", idCuenta)
    End Function

End Class
