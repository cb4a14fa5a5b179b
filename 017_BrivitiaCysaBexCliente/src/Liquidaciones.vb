Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Settlement periods. Forwards every call to the rules of the same name.
''' </summary>
Public Class Liquidaciones
    Inherits BaseClienteReglas(Of CysaBex.Reglas.Liquidaciones)

    Public Function GetUltimoPeriodoLiquidacion(ByVal tipo As Liquidacion.TipoLiquidacion?) As Integer
        Return _wcf.GetUltimoPeriodoLiquidacion(tipo)
    End Function

End Class
