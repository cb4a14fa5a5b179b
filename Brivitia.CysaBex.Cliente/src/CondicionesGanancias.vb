Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Income-tax conditions. Forwards every call to the rules of the same name.
''' </summary>
Public Class CondicionesGanancias
    Inherits BaseClienteReglas(Of CysaBex.Reglas.CondicionesGanancias)

    Public Function GetUno(ByVal idCondicionGanancias As Short) As CondicionGanancia
        Return _reglas.GetUno(idCondicionGanancias)
    End Function

    Public Function GetCodigoMaximo() As Integer
        Return _reglas.GetCodigoMaximo()
    End Function

End Class
