Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Kinds of boat expiry. Forwards every call to the rules of the same name.
''' </summary>
Public Class TiposVencimientosEmbarcaciones
    Inherits BaseClienteReglas(Of CysaBex.Reglas.TiposVencimientosEmbarcaciones)

    Public Function GetUno(ByVal idTipoVencimientoEmbarcacion As Integer) As TipoVencimientoEmbarcacion
        Return _reglas.GetUno(idTipoVencimientoEmbarcacion)
    End Function

    Public Function GetCodigoMaximo() As Integer
        Return _reglas.GetCodigoMaximo()
    End Function

End Class
