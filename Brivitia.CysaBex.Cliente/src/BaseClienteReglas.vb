''' <summary>
''' A client class that forwards the shared operations (alta, modificación, baja, búsqueda and the
''' full list) to a rules object of type T that it creates, by late binding, so that the rules'
''' own overloads (by their entity) are the ones called.
''' </summary>
Public Class BaseClienteReglas(Of T As {Brivitia.Reglas.Base, New})
    Inherits BaseCliente

    Protected ReadOnly _reglas As New T

    Public Overrides Sub Insertar(ByVal entidad As CysaBex.Entidades.Entidad)
        CObj(_reglas).Insertar(entidad)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As CysaBex.Entidades.Entidad)
        CObj(_reglas).Actualizar(entidad)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As CysaBex.Entidades.Entidad)
        CObj(_reglas).Borrar(entidad)
    End Sub

    Public Overrides Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As DataTable
        Return CObj(_reglas).Buscar(args)
    End Function

    Public Overrides Function GetAll() As DataTable
        Return CObj(_reglas).GetAll()
    End Function

End Class
