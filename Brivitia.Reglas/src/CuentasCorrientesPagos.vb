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

    ''' <summary>The installments of the voucher (a receipt's: the vouchers it pays), by installment.</summary>
    Public Function GetPorComprobante(ByVal cuenta As CuentaCorriente) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.CuentasCorrientesPagos(da).GetPorComprobante(cuenta.IdSucursal, cuenta.TipoComprobante.IdTipoComprobante,
                                                                                                          cuenta.Letra, cuenta.CentroEmisor, cuenta.NumeroComprobante))
    End Function

    ''' <summary>
    ''' The current-account balance (Saldo) of a client's own account (vinculado), of a boat's sales, or both; a
    ''' client or boat of 0 is left out, as is a branch of Nothing.
    ''' </summary>
    Public Function GetSaldosCtaCte(ByVal idSucursal As Integer?, ByVal idCliente As Long, ByVal vinculado As Cliente.ClienteVinculado, ByVal idEmbarcacion As Long) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.CuentasCorrientes(da).GetSaldosCtaCte(idSucursal, If(idCliente > 0, idCliente, CType(Nothing, Long?)), Nothing,
                                                                                                         If(idEmbarcacion > 0, idEmbarcacion, CType(Nothing, Long?))))
    End Function

End Class
