' Thin rules layer for the bed-charge printing queries. Each method creates a
' SqlServer.LiquidacionesDetalles on the instance's DataAccess and returns its DataTable
' unchanged. None of them opens a transaction or touches the connection itself.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Datos
Imports Brivitia.CysaBex.SqlServer
Imports Brivitia.Entidades

Public Class LiquidacionesDetalles
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.NombreEntidad = "LiquidacionesDetalles"
        da = New DataAccess
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' Sets NombreEntidad directly instead of calling Me.New, so no DataAccess of its own is
        ' created before the caller's is stored.
        Me.NombreEntidad = "LiquidacionesDetalles"
        da = accesoDatos
    End Sub
    ''' <summary>
    ''' All filters, including incluirIVA, are passed through untouched, so their handling is
    ''' decided by the SqlServer query.
    ''' </summary>
    Public Function GetClientesParaImpresionCargosPorCama(ByVal periodo As Integer, ByVal codigoCama As String, ByVal idCliente As Long, ByVal nombreCategoria As String, ByVal nombreCategoriaEmbarcacion As String, ByVal nombreCategoriaCama As String, ByVal idNave As Short, ByVal incluirIVA As Boolean) As DataTable
        Return New SqlServer.LiquidacionesDetalles(da).GetClientesParaImpresionCargosPorCama(periodo, codigoCama, idCliente, nombreCategoria, nombreCategoriaEmbarcacion, nombreCategoriaCama, idNave, incluirIVA)
    End Function

    Public Function GetCargosParaImpresionCargosPorCama(ByVal periodo As Integer, ByVal areaComun As String) As DataTable
        Return New SqlServer.LiquidacionesDetalles(da).GetCargosParaImpresionCargosPorCama(periodo, areaComun)
    End Function

    Public Function GetDetalleCargosParaImpresionCargosPorCama(ByVal periodo As Integer, ByVal areaComun As String) As DataTable
        Return New SqlServer.LiquidacionesDetalles(da).GetDetalleCargosParaImpresionCargosPorCama(periodo, areaComun)
    End Function

End Class
