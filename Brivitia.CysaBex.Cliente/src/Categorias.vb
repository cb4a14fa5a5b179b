' Passes category operations to one CysaBex.Reglas.Categorias instance, which the constructor
' creates and the object keeps for its whole life. The three write methods narrow the incoming
' Entidad with DirectCast, and the read methods return the rules' results as they come.
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Because the second argument is False, code that uses this class gets a compiler warning and not
''' an error, and the warning carries an empty message.
''' </summary>
<Obsolete("", False)>
Public Class Categorias
    Inherits BaseCliente

    Private _reglas As CysaBex.Reglas.Categorias

    Public Sub New()
        _reglas = New CysaBex.Reglas.Categorias()
    End Sub

    Public Overloads Overrides Sub Insertar(entidad As Entidad)
        _reglas.Insertar(DirectCast(entidad, Categoria))
    End Sub

    Public Overloads Overrides Sub Actualizar(entidad As Entidad)
        _reglas.Actualizar(DirectCast(entidad, Categoria))
    End Sub

    Public Overloads Overrides Sub Borrar(entidad As Entidad)
        _reglas.Borrar(DirectCast(entidad, Categoria))
    End Sub

    Public Overloads Overrides Function Buscar(args As Brivitia.Entidades.Buscar) As DataTable
        Return _reglas.Buscar(args)
    End Function

    Public Overloads Overrides Function GetAll() As DataTable
        Return _reglas.GetAll()
    End Function

    Public Function GetTodas() As List(Of Categoria)
        ' Builds a new List from the sequence the rules return, so the caller gets its own list
        ' object; if the rules return Nothing, the List constructor throws ArgumentNullException.
        Return New List(Of Categoria)(_reglas.GetTodas)
    End Function

    Public Function GetUno(idCategoria As Integer) As Categoria
        Return _reglas.GetUno(idCategoria)
    End Function

    Public Function GetCodigoMaximo() As Integer
        Return _reglas.GetCodigoMaximo()
    End Function

End Class
