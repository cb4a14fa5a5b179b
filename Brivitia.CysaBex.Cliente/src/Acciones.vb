Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Shares of the complex held by investors. Forwards every call to the rules of the same name.
''' </summary>
Public Class Acciones
    Inherits BaseClienteReglas(Of CysaBex.Reglas.Acciones)

    Public Function GetTodasLasAccionesYClientes(Optional ByVal buscar As Brivitia.Entidades.Buscar = Nothing) As DataTable
        Return _reglas.GetTodasLasAccionesYClientes(buscar)
    End Function

    Public Function GetUno(ByVal idAccion As Integer) As Accion
        Return _reglas.GetUno(idAccion)
    End Function

End Class
