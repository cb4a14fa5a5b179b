Imports Brivitia.Datos

''' <summary>
''' Payments received against the charges of a settlement period (table CuentasCorrientesPagos).
''' </summary>
Public Class CuentasCorrientesPagos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>The payments of a branch for a period; with a settlement kind, only those of that kind.</summary>
    Public Function GetPagos(ByVal idSucursal As Integer, ByVal periodo As Integer, ByVal tipoLiquidacion As String) As DataTable
        Return Consultar(_da, "SELECT * FROM CuentasCorrientesPagos WHERE IdSucursal = @sucursal AND Periodo = @periodo AND (@tipo IS NULL OR TipoLiquidacion = @tipo)",
                         "@sucursal", idSucursal, "@periodo", periodo, "@tipo", tipoLiquidacion)
    End Function

End Class
