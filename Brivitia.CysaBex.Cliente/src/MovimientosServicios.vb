Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Vouchers of services done to boats. Forwards every call to the rules of the same name.
''' </summary>
Public Class MovimientosServicios
    Inherits BaseClienteReglas(Of CysaBex.Reglas.MovimientosServicios)

    Public Function GetUno(ByVal idMovimientoServicio As Integer) As MovimientoServicio
        Return _reglas.GetUno(idMovimientoServicio)
    End Function

End Class
