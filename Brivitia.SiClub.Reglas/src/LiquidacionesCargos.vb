Imports Brivitia.Datos

''' <summary>
''' The member charges of a settlement period and the invoices that bill them.
''' </summary>
Public Class LiquidacionesCargos
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "LiquidacionesCargos"
        Me.da = accesoDatos
    End Sub

    Public Function GetCargosPorPeriodo(ByVal periodo As Integer, ByVal idSucursal As Integer) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.LiquidacionesCargos(da).GetCargosPorPeriodo(periodo, idSucursal))
    End Function

    ''' <summary>Records on the charge the invoice that bills it; runs on the caller's transaction.</summary>
    Public Sub ActualizarComprobante(ByVal idLiquidacionCargo As Integer, ByVal periodo As Integer, ByVal idCliente As Long, ByVal idSucursal As Integer,
                                     ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short?, ByVal numeroComprobante As Long?, ByVal importe As Decimal?)
        Call New Brivitia.SiClub.SqlServer.LiquidacionesCargos(da).ActualizarComprobante(idLiquidacionCargo, periodo, idCliente, idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante, importe)
    End Sub

End Class
