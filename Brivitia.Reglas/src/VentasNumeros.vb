Imports Brivitia.Datos
Imports Brivitia.Entidades

Public Class VentasNumeros
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "VentasNumeros"
        Me.da = accesoDatos
    End Sub

    ''' <summary>Sets the last number used for the branch, type, letter and point of sale of numero.</summary>
    Public Sub ActualizarNumero(ByVal numero As VentaNumero)
        EjecutaConTransaccion(Sub() Call New Brivitia.SqlServer.VentasNumeros(da).VentasNumeros_U(numero.IdSucursal, numero.IdTipoComprobante, numero.LetraFiscal, numero.CentroEmisor, numero.Numero, numero.Fecha))
    End Sub

    ''' <summary>The same as ActualizarNumero, for callers that hand the number in as an entity.</summary>
    Public Overrides Sub Actualizar(ByVal entidad As Entidad)
        ActualizarNumero(CType(entidad, VentaNumero))
    End Sub

    ''' <summary>The number that follows the last one used (1 for the first document).</summary>
    Public Function GetProximoNumero(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short) As Long
        Dim dt As DataTable = New Brivitia.SqlServer.VentasNumeros(da).VentasNumeros_G1(idSucursal, idTipoComprobante, letra, centroEmisor)
        Return If(dt.Rows.Count = 0, 1, CLng(dt.Rows(0)("Numero")) + 1)
    End Function

    ''' <summary>The number that follows the last one used in the branch.</summary>
    Public Function GetProximoNumero(ByVal sucursal As Sucursal, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short,
                                     ByVal conTransaccion As Boolean) As Long
        Return GetProximoNumero(sucursal.Id, idTipoComprobante, letra, centroEmisor)
    End Function

End Class
