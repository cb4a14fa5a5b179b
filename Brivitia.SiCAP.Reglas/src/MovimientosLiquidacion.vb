' Reads and updates MovimientosLiquidaciones entries through SqlServer.MovimientosLiquidacion on
' the class's DataAccess. The report methods from GetMovimientosLiquidacion to
' GetComparativoMensual each open a connection, begin a transaction, run one query, commit and
' return the table. On failure they roll back and rethrow the original exception, and they close
' the connection in Finally. The Actualizar and Eliminar methods open nothing themselves, so they
' run under whatever connection and transaction the caller has set on the shared DataAccess.
' GetUna builds its own SQL and fills a MovimientoLiquidacion, looking up its TipoComprobante
' through TiposComprobantes.
Option Explicit On
Option Strict On
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.SiCAP.Entidades


Public Class MovimientosLiquidacion
    Inherits Base

    Public Sub New()
        MyBase.NombreEntidad = "MovimientosLiquidacion"
        da = New DataAccess
    End Sub
    ''' <summary>
    ''' Passing in a DataAccess lets the Actualizar and Eliminar methods, which open no connection
    ''' themselves, share the caller's connection and transaction.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' The table is filled before Return, and Finally closes the connection only after that value
    ''' is taken. Throw rethrows the original exception after the rollback.
    ''' </summary>
    Public Function GetMovimientosLiquidacion() As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sql As New Brivitia.SiCAP.SqlServer.MovimientosLiquidacion(Me.da)
            Dim dt As DataTable = sql.GetMovimientosLiquidaciones()
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Periodo is forwarded unchanged, and the data layer decides which liquidation counts as the
    ''' last.
    ''' </summary>
    Public Function GetUltimaLiquidacion(Periodo As Int32) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sql As New Brivitia.SiCAP.SqlServer.MovimientosLiquidacion(Me.da)
            Dim dt As DataTable = sql.GetUltimaLiquidacion(Periodo)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' No range check is made here, so a PeriodoDesde later than PeriodoHasta reaches the query as
    ''' given.
    ''' </summary>
    Public Function GetLiquidacionInforme(PeriodoDesde As Int32, PeriodoHasta As Int32) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sql As New Brivitia.SiCAP.SqlServer.MovimientosLiquidacion(Me.da)
            Dim dt As DataTable = sql.GetLiquidacionInforme(PeriodoDesde, PeriodoHasta)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetLiquidacionDetallada(Periodo As Int32, IdConcepto As Int32, idProveedor As Int64, IdTipoComprobante As String, Letra As String, EmisorComprobante As Int32, NumeroComprobante As Int64) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sql As New Brivitia.SiCAP.SqlServer.MovimientosLiquidacion(Me.da)
            Dim dt As DataTable = sql.GetLiquidacionDetallada(Periodo, IdConcepto, idProveedor, IdTipoComprobante, Letra, EmisorComprobante, NumeroComprobante)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Works like GetLiquidacionInforme but is also narrowed by IdConcepto and idProveedor, which
    ''' are forwarded unchanged.
    ''' </summary>
    Public Function GetComparativoMensual(PeriodoDesde As Int32, PeriodoHasta As Int32, IdConcepto As Int32, idProveedor As Int64) As DataTable

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sql As New Brivitia.SiCAP.SqlServer.MovimientosLiquidacion(Me.da)
            Dim dt As DataTable = sql.GetComparativoMensual(PeriodoDesde, PeriodoHasta, IdConcepto, idProveedor)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function

    ''' <summary>
    ''' Friend, so only this assembly can call it. Connection and transaction handling are left to
    ''' the caller.
    ''' </summary>
    Friend Sub ActualizarMovimientosSinLiquidar(ByVal PeriodoLiquidacion As Int32, ByVal FechaLiquidacion As DateTime)
        Dim da As New Brivitia.SiCAP.SqlServer.MovimientosLiquidacion(Me.da)
        da.ActualizarMovimientosSinLiquidar(PeriodoLiquidacion, FechaLiquidacion)
    End Sub

    Public Sub ActualizarMovimientosLiquidados(periodo As Integer)
        Dim da As New Brivitia.SiCAP.SqlServer.MovimientosLiquidacion(Me.da)
        da.ActualizarMovimientosLiquidados(periodo)
    End Sub

    ''' <summary>
    ''' Filters on the full key. String parts have each single quote doubled, so a Letra of A'B is
    ''' written as 'A''B'. Numeric parts are written with ToString.
    ''' </summary>
    Public Function GetUna(ByVal IdSucursal As Int32, ByVal IdTipoComprobante As String, ByVal Letra As String, ByVal CentroEmisor As Int32, ByVal NumeroComprobante As Int64, ByVal idProveedor As Int64, Orden As Int64, IdConcepto As Int32) As MovimientoLiquidacion
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("SELECT IdSucursal, ")
            .AppendLine(vbTab & "IdTipoComprobante,")
            .AppendLine(vbTab & "Letra,")
            .AppendLine(vbTab & "CentroEmisor,")
            .AppendLine(vbTab & "NumeroComprobante,")
            .AppendLine(vbTab & "idProveedor,")
            .AppendLine("  IdConcepto,")
            .AppendLine("  Orden,")
            .AppendLine("  OrdenLiquidacion,")
            .AppendLine("  Liquidado")
            .AppendLine("  FROM MovimientosLiquidaciones ML")
            .AppendLine(" WHERE IdSucursal = " & IdSucursal.ToString)
            .AppendLine("   AND IdTipoComprobante = '" & Replace(IdTipoComprobante, "'", "''") & "'")
            .AppendLine("   AND Letra = '" & Replace(Letra, "'", "''") & "'")
            .AppendLine("   AND CentroEmisor = " & CentroEmisor.ToString)
            .AppendLine("   AND NumeroComprobante = " & NumeroComprobante.ToString)
            .AppendLine("   AND idProveedor = " & idProveedor)
            .AppendLine("   AND Orden = " & Orden)
            .AppendLine("  AND IdConcepto = " & IdConcepto.ToString)
            .AppendLine(" ORDER BY OrdenLiquidacion")
        End With
        ' Runs through Me.DataServer, outside any transaction opened here.
        Dim dt As DataTable = Me.DataServer.GetDataTable(strSQL.ToString)

        Dim movimiento As MovimientoLiquidacion = Nothing
        ' Each row replaces the previous object, so the result is the last row in OrdenLiquidacion
        ' order, or Nothing when no row matches.
        For Each dr As DataRow In dt.Rows
            movimiento = New MovimientoLiquidacion()
            movimiento.Sucursal = Int32.Parse(dr("IdSucursal").ToString)
            ' One TiposComprobantes.GetUno call per row, on the same DataAccess, turns the stored
            ' id into a full TipoComprobante.
            movimiento.TipoComprobante = New Brivitia.Reglas.TiposComprobantes(da).GetUno(dr("IdTipoComprobante").ToString)
            movimiento.Letra = dr("Letra").ToString
            movimiento.CentroEmisor = Short.Parse(dr("CentroEmisor").ToString)
            movimiento.NumeroComprobante = Int64.Parse(dr("NumeroComprobante").ToString)
            With movimiento
                .Proveedor.IdProveedor = Int64.Parse(dt.Rows(0).Item("idProveedor").ToString)
                .Orden = Int64.Parse(dr("Orden").ToString)
                .IdConcepto = Int32.Parse(dr("IdConcepto").ToString)
                ' Boolean.Parse accepts only text such as True or False, so the Liquidado value
                ' must render that way.
                .Liquidado = Boolean.Parse(dr("Liquidado").ToString)
            End With
        Next

        Return movimiento
    End Function

    ''' <summary>
    ''' Deletes by the full key, including Orden and OrdenLiquidacion. ent.TipoComprobante and
    ''' ent.Proveedor are dereferenced, so both must be set.
    ''' </summary>
    Friend Sub EliminarMovLiquidacion(ByVal ent As MovimientoLiquidacion)
        Dim da As New Brivitia.SiCAP.SqlServer.MovimientosLiquidacion(Me.da)
        da.EliminarMovLiquidacion(ent.Sucursal, ent.TipoComprobante.IdTipoComprobante, ent.Letra, ent.CentroEmisor, ent.NumeroComprobante, ent.Proveedor.IdProveedor, ent.IdConcepto, ent.Orden, ent.OrdenLiquidacion)
    End Sub

End Class
