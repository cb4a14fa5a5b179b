''' <summary>
''' Reads category data for a range of liquidation periods. It runs one LiquidacionesTablas query
''' inside its own connection and transaction, commits, and rolls back and rethrows on failure. The
''' connection is closed in every case.
''' </summary>
Public Class LiquidacionesCategorias
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.NombreEntidad = "Categorias"
        da = New Brivitia.Datos.DataAccess()
    End Sub

    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "Categorias"
        da = accesoDatos
    End Sub

    Public Function GetLiquidacionesCategorias(ByVal Tabla As String, ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal tipo As Nullable(Of Entidades.Liquidacion.TipoLiquidacion)) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim _sqlCat As New Brivitia.CysaBex.SqlServer.LiquidacionesTablas(da)
            Dim Tipol As String = String.Empty

            ' Maps the type to a quoted letter for the query. A Nothing type, or any value not
            ' listed here, leaves Tipol as String.Empty.
            If tipo.HasValue Then
                If tipo.Value = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Alquiler Then
                    Tipol = "'A'"
                ElseIf tipo.Value = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Expensas Then
                    Tipol = "'E'"
                ElseIf tipo.Value = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Unificada Then
                    Tipol = "'U'"
                End If

            End If
            Dim dt As DataTable = _sqlCat.LiquidacionesTablas_GetxPeriodosCategorias(Tabla, PeriodoDesde, PeriodoHasta, Tipol)
            da.CommitTransaction()

            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            ' A bare Throw rethrows the original exception with its stack trace after the
            ' rollback.
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
End Class
