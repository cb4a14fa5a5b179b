Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Shares of the complex held by investors. Forwards every call to the rules of the same name.
''' </summary>
Public Class Acciones
    Inherits BaseClienteReglas(Of CysaBex.Reglas.Acciones)

    Public Function GetTodasLasAccionesYClientes(Optional ByVal buscar As Brivitia.Entidades.Buscar = Nothing) As DataTable
        Return _wcf.GetTodasLasAccionesYClientes(buscar)
    End Function

    Public Function GetUno(ByVal idAccion As Integer) As Accion
        Return _wcf.GetUno(idAccion)
    End Function

End Class
