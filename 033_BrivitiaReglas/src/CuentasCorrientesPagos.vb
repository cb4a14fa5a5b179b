Imports Brivitia.Datos
Imports Brivitia.Entidades

Public Class CuentasCorrientesPagos
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "CuentasCorrientesPagos"
        Me.da = accesoDatos
    End Sub

    ''' <summary>The payments of a branch for a settlement period; tipo Nothing takes every kind.</summary>
    Public Function GetPagos(ByVal idSucursal As Integer, ByVal periodo As Integer, ByVal tipo As Nullable(Of Liquidacion.TipoLiquidacion)) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.CuentasCorrientesPagos(da).GetPagos(idSucursal, periodo, If(tipo.HasValue, tipo.Value.ToString(), Nothing)))
    End Function

End Class
