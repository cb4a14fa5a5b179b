Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Fuel types. Forwards every call to the rules of the same name.
''' </summary>
Public Class TiposCombustibles
    Inherits BaseClienteReglas(Of CysaBex.Reglas.TiposCombustibles)

    Public Function GetUno(ByVal idTipoCombustible As Integer) As TipoCombustible
        Return _reglas.GetUno(idTipoCombustible)
    End Function

    Public Function GetCodigoMaximo() As Integer
        Return _reglas.GetCodigoMaximo()
    End Function

End Class
