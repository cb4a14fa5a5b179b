Imports Brivitia.Datos

''' <summary>
''' Reads employee rows, most of them joined to Bancos for the bank's name. Methods that take values
''' hand them to Consultar as name/value pairs, and the ones with fixed SQL call GetDataTable.
''' </summary>
Public Class Empleados
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The LEFT JOIN keeps employees whose IdBanco is null or matches no bank, with a null
    ''' NombreBanco. Every query here except Empleados_G starts from this text.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT E.*, B.NombreBanco FROM Empleados E LEFT JOIN Bancos B ON B.IdBanco = E.IdBanco"

    Public Function Empleados_G1(ByVal idEmpleado As Integer) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE E.IdEmpleado = @id", "@id", idEmpleado)
    End Function

    Public Function Empleados_G(ByVal tipoDocEmpleado As String, ByVal nroDocEmpleado As Long) As DataTable
        ' This SELECT is written out in full rather than built from SelectTexto, so a change to
        ' the column list has to be made here as well.
        Return Consultar(_da, "SELECT E.*, B.NombreBanco FROM Empleados E LEFT JOIN Bancos B ON B.IdBanco = E.IdBanco WHERE E.TipoDocEmpleado = @tipoDoc AND E.NroDocEmpleado = @nroDoc",
                         "@tipoDoc", tipoDocEmpleado, "@nroDoc", nroDocEmpleado)
    End Function

    Public Function Empleados_GA() As DataTable
        ' Returns every employee with no filter, sorted by name.
        Return GetDataTable(SelectTexto & " ORDER BY E.NombreEmpleado")
    End Function

    ''' <summary>The collectors that take direct debits: the employees that name a bank.</summary>
    Public Function GetDebitosDirectos() As DataTable
        Return GetDataTable(SelectTexto & " WHERE E.IdBanco IS NOT NULL ORDER BY E.NombreEmpleado")
    End Function

    ''' <summary>The employee that the user is (Empleados.IdUsuario).</summary>
    Public Function GetPorUsuario(ByVal idUsuario As String) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE E.IdUsuario = @usuario", "@usuario", idUsuario)
    End Function

    Public Function GetPorNombreExacto(ByVal nombre As String) As DataTable
        ' Matches the whole name with =, unlike the LIKE searches with % in other classes, so a
        ' fragment of a name finds nothing.
        Return Consultar(_da, SelectTexto & " WHERE E.NombreEmpleado = @nombre", "@nombre", nombre)
    End Function

End Class
