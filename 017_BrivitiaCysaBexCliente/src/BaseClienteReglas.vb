''' <summary>
''' A client class that forwards the shared operations (alta, modificación, baja, búsqueda and the
''' full list) to a rules object of type T that it creates.
''' </summary>
Public Class BaseClienteReglas(Of T As {Brivitia.Reglas.Base, New})
    Inherits BaseCliente

    Protected ReadOnly _wcf As New T

    Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
        DirectCast(_wcf, Brivitia.Reglas.Base).Insertar(entidad)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
        DirectCast(_wcf, Brivitia.Reglas.Base).Actualizar(entidad)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
        DirectCast(_wcf, Brivitia.Reglas.Base).Borrar(entidad)
    End Sub

    Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As DataTable
        Return DirectCast(_wcf, Brivitia.Reglas.Base).Buscar(args)
    End Function

    Public Overrides Function GetAll() As DataTable
        Return DirectCast(_wcf, Brivitia.Reglas.Base).GetAll()
    End Function

End Class
