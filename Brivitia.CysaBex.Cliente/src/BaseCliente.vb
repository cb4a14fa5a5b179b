''' <summary>
''' Base class for the client wrappers. Each of its five overridable members (Borrar, Insertar,
''' Actualizar, Buscar and GetAll) throws a plain Exception whose message names that member. A
''' subclass that leaves one of them out therefore compiles, and fails only when that member is
''' called at run time.
''' </summary>
Public Class BaseCliente

    Public Overridable Sub Borrar(entidad As Entidades.Entidad)
        Throw New Exception("Falta sobreescribir el Borrar")
    End Sub

    Public Overridable Sub Insertar(entidad As Entidades.Entidad)
        Throw New Exception("Falta sobreescribir el Insertar")
    End Sub

    Public Overridable Sub Actualizar(entidad As Entidades.Entidad)
        Throw New Exception("Falta sobreescribir el Actualizar")
    End Sub

    Public Overridable Function Buscar(args As Brivitia.Entidades.Buscar) As DataTable
        Throw New Exception("Falta sobreescribir el Buscar")
    End Function

    Public Overridable Function GetAll() As DataTable
        Throw New Exception("Falta sobreescribir el GetAll")
    End Function


End Class
