Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Shares of each client. Forwards every call to the rules of the same name.
''' </summary>
Public Class AccionesClientes
    Inherits BaseClienteReglas(Of CysaBex.Reglas.AccionesClientes)

    Public Function GetMaximaCantidadDeClientes() As Integer
        Return _reglas.GetMaximaCantidadDeClientes()
    End Function

    Public Function GetMaximaCantidadDeClientes2(ByVal buscar As Brivitia.Entidades.Buscar) As Integer
        Return _reglas.GetMaximaCantidadDeClientes2(buscar)
    End Function

End Class
