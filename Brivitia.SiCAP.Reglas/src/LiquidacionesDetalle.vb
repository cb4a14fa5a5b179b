' Business rules for liquidation detail rows on SqlServer.LiquidacionesDetalle. Insertar and
' GetLiquidacion each open the connection on da, run inside their own transaction and close the
' connection. BorraLiqDetalle relies on a transaction the caller already holds.
Imports Brivitia.SiCAP.Entidades

Public Class LiquidacionesDetalle
    Inherits Base

#Region "Constructores"

    Public Sub New()
        MyBase.New()
        NombreEntidad = "LiquidacionesDetalle"
        da = New Datos.DataAccess()
    End Sub

    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' An entity that is not a LiquidacionDetalle fails at DirectCast before the connection opens.
    ''' Proveedor must be set, since both its id and its name are read.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)

        Dim ent As LiquidacionDetalle
        ent = DirectCast(entidad, LiquidacionDetalle)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dato As New SqlServer.LiquidacionesDetalle(da)
            dato.LiquidacionesDetalle_I(ent.PeriodoLiquidacion, ent.IdRubroConcepto, ent.IdConcepto, ent.Proveedor.IdProveedor, ent.ImporteConcepto, ent.NombreConcepto, ent.NombreRubroConcepto, ent.Proveedor.NombreProveedor, ent.ImprimeProveedor)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Opens nothing itself. The period deletion in the Expensas rules calls it after deleting the
    ''' expensas and before deleting the liquidation header.
    ''' </summary>
    Public Sub BorraLiqDetalle(ByRef periodo As Integer)
        Dim dato As New SqlServer.LiquidacionesDetalle(da)
        dato.BorraLiqDetalle(periodo)
    End Sub

    Public Function GetLiquidacion(ByVal Periodo As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = New SqlServer.LiquidacionesDetalle(da).GetLiquidacion(Periodo)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

#End Region

End Class
