Imports Brivitia.Datos

''' <summary>
''' SQL de la tabla Parametros: una fila por empresa y clave (IdParametro, en mayúsculas).
''' </summary>
Public Class Parametros
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function Parametros_G1(ByVal idParametro As String) As DataTable
        Return Consultar(_da, "SELECT IdEmpresa, IdParametro, DescripcionParametro, ValorParametro, CategoriaParametro FROM Parametros WHERE IdParametro = @id ORDER BY IdEmpresa",
                         "@id", Clave(idParametro))
    End Function

    Public Sub Parametros_I(ByVal idEmpresa As Integer, ByVal idParametro As String, ByVal valor As String, ByVal categoria As String, ByVal descripcion As String)
        Ejecutar(_da, "INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro, CategoriaParametro) VALUES (@empresa, @id, @descripcion, @valor, @categoria)",
                 "@empresa", idEmpresa, "@id", Clave(idParametro), "@descripcion", descripcion, "@valor", valor, "@categoria", categoria)
    End Sub

    ''' <summary>
    ''' Cambia el valor (y la categoría y descripción que se den) del parámetro; con idEmpresa 0,
    ''' el de todas las empresas. Devuelve las filas cambiadas.
    ''' </summary>
    Public Function Parametros_U(ByVal idEmpresa As Integer, ByVal idParametro As String, ByVal valor As String, ByVal categoria As String, ByVal descripcion As String) As Integer
        Return Ejecutar(_da, "UPDATE Parametros SET ValorParametro = @valor" &
                             ", CategoriaParametro = COALESCE(@categoria, CategoriaParametro)" &
                             ", DescripcionParametro = COALESCE(@descripcion, DescripcionParametro)" &
                             " WHERE IdParametro = @id AND (@empresa = 0 OR IdEmpresa = @empresa)",
                        "@valor", valor, "@categoria", categoria, "@descripcion", descripcion, "@id", Clave(idParametro), "@empresa", idEmpresa)
    End Function

    Private Shared Function Clave(ByVal idParametro As String) As String
        Return idParametro.ToUpper().Trim()
    End Function

End Class
