Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Add-on charge concepts. Forwards every call to the rules of the same name.
''' </summary>
Public Class AdicionalesLiquidacion
    Inherits BaseClienteReglas(Of CysaBex.Reglas.AdicionalesLiquidacion)

    Public Function GetUno(ByVal idAdicionalLiquidacion As Integer) As AdicionalLiquidacion
        Return _reglas.GetUno(idAdicionalLiquidacion)
    End Function

    Public Function GetCodigoMaximo() As Integer
        Return _reglas.GetCodigoMaximo()
    End Function

End Class
