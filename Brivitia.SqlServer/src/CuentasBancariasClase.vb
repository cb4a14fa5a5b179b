Imports Brivitia.Datos

Public Class CuentasBancariasClase
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Returns every class with its id and name, sorted by name; with no filter it runs through the
    ''' base's plain GetDataTable.
    ''' </summary>
    Public Function GetTodos() As DataTable
        Return GetDataTable("SELECT IdCuentaBancariaClase, NombreCuentaBancariaClase FROM CuentasBancariasClase ORDER BY NombreCuentaBancariaClase")
    End Function

End Class
