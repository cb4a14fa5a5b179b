Imports Brivitia.Datos

Public Class VentasFormasPago
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>The forms of payment of one kind of document (VENTAS, COMPRAS...).</summary>
    Public Function VentasFormasPago_G(ByVal tipo As String) As DataTable
        Return Consultar(_da, "SELECT IdFormasPago, NombreFormasPago FROM VentasFormasPago WHERE Tipo = @tipo ORDER BY IdFormasPago", "@tipo", tipo)
    End Function

End Class
