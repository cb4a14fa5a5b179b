' Supplies Borrar, Insertar, Actualizar, Buscar and GetAll as overridable members that each throw
' an Exception naming the missing override. A subclass must override every operation its callers
' use. The empty constructor sets up no state, so the base holds nothing shared.
Imports Brivitia.Dominios.Entidades

Public Class BaseCliente

    Public Sub New()

    End Sub

    Public Overridable Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Throw New Exception("Falta sobreescribir el Borrar")
    End Sub

    Public Overridable Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Throw New Exception("Falta sobreescribir el Insertar")
    End Sub

    Public Overridable Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Throw New Exception("Falta sobreescribir el Actualizar")
    End Sub

    Public Overridable Function Buscar(ByVal args As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Throw New Exception("Falta sobreescribir el Buscar")
    End Function


    Public Overridable Function GetAll() As System.Data.DataTable
        Throw New Exception("Falta sobreescribir el GetAll")
    End Function


End Class
