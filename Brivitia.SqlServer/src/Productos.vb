Imports Brivitia.Datos

Public Class Productos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Private Const SelectTexto As String = "SELECT IdProducto, NombreProducto, Alicuota, EsObservacion FROM Productos"

    Public Function Productos_G1(ByVal idProducto As String) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE IdProducto = @id", "@id", idProducto)
    End Function

    ''' <summary>The products whose code holds the text (all for an empty text), by code.</summary>
    Public Function GetPorCodigo(ByVal codigo As String) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE IdProducto LIKE @codigo ORDER BY IdProducto", "@codigo", "%" & codigo & "%")
    End Function

    ''' <summary>The products whose name holds the text, by name.</summary>
    Public Function GetPorNombre(ByVal nombre As String) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE NombreProducto LIKE @nombre ORDER BY NombreProducto", "@nombre", "%" & nombre & "%")
    End Function

    Public Function GetTodosObservacion() As DataTable
        Return Consultar(_da, SelectTexto & " WHERE EsObservacion = @si ORDER BY IdProducto", "@si", True)
    End Function

End Class
