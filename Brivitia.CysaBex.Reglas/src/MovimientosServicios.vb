' Business rules for service movements, each a header row with date, vessel and total plus its
' detail lines. Insertion numbers the header as the last movement number plus one, then writes the
' header and its details; deletion removes the details first, then the header. Both run inside one
' transaction that this class always opens and closes itself. GetUno rebuilds a movement by
' querying the header and its details, resolving the vessel through Embarcaciones and each
' detail's service through ServiciosEmbarcaciones.
Imports Brivitia.Datos
Imports Brivitia.Reglas
Imports Brivitia.CysaBex.Entidades
Imports System.Text
Imports Brivitia.CysaBex.SqlServer

Public Class MovimientosServicios
    Inherits Base

    Public Sub New()
        Me.NombreEntidad = "MovimientosServicios"
        Me.da = New DataAccess()
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "MovimientosServicios"
        Me.da = accesoDatos
    End Sub

    Public Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, Base.TipoSP.Insercion)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, Base.TipoSP.Borrar)
    End Sub

    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Base.TipoSP)

        ' The cast sits outside Try, so a wrong entity type throws before any connection or
        ' transaction is opened.
        Dim obj As MovimientoServicio = CType(entidad, MovimientoServicio)

        Try
            ' The connection is opened and the transaction begun unconditionally, and the Finally
            ' always closes it.
            da.OpenConection()
            da.BeginTransaction()
            Dim SP As New Brivitia.CysaBex.SqlServer.MovimientosServicios(da)
            Dim SPD As New MovimientosServiciosDetalle(da)

            Select Case tipo
                Case Base.TipoSP.Insercion
                    ' The new id is read inside the same transaction as the insert; for example, a
                    ' last number of 41 gives 42, which is set on obj so the detail insert below
                    ' receives it.
                    obj.IdMovimientoServicio = SP.GetUltimoNroMovimiento + 1
                    SP.MovimientosServicios_I(obj)
                    SPD.MovimientosServiciosDetalle_I(obj)
                Case Base.TipoSP.Borrar
                    ' Details are removed before the header, the reverse of the insertion order.
                    SPD.MovimientosServiciosDetalle_D(obj.IdMovimientoServicio)
                    SP.MovimientosServicios_D(obj.IdMovimientoServicio)
            End Select

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    Public Function GetUno(ByVal IdMovimientoServicio As Int32) As MovimientoServicio
        Dim sql As New StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("SELECT *  ")
            .AppendLine(" FROM MovimientosServicios")
            .AppendLine(" WHERE IdMovimientoServicio = " & IdMovimientoServicio.ToString)
        End With
        Dim dt As DataTable = da.GetDataTable(sql.ToString)
        Dim obj As New MovimientoServicio
        ' A missing header raises an exception instead of returning an empty object, unlike GetUno
        ' in the settlement rules.
        If dt.Rows.Count > 0 Then
            obj.IdMovimientoServicio = Int32.Parse(dt.Rows(0)("IdMovimientoServicio").ToString)
            obj.Fecha = Date.Parse(dt.Rows(0)("Fecha").ToString)
            ' The vessel is loaded through this instance's DataAccess, with False as the second
            ' argument of _GetUno.
            obj.Embarcacion = New Embarcaciones(da)._GetUno(Long.Parse(dt.Rows(0)("IdEmbarcacion").ToString), False)
            obj.ImporteTotal = Decimal.Parse(dt.Rows(0)("ImporteTotal").ToString)
            sql.Length = 0
            With sql
                .AppendLine("SELECT *  ")
                .AppendLine(" FROM MovimientosServiciosDetalles")
                .AppendLine(" WHERE IdMovimientoServicio = " & IdMovimientoServicio.ToString)
            End With
            Dim dtDetalles As DataTable = da.GetDataTable(sql.ToString)
            Dim objDetalle As MovimientoServicioDetalle
            For Each drDetalle As DataRow In dtDetalles.Rows
                objDetalle = New MovimientoServicioDetalle
                ' ServiciosEmbarcaciones is built with no arguments, unlike Embarcaciones above,
                ' which receives this instance's da.
                objDetalle.ServicioEmbarcacion = (New ServiciosEmbarcaciones()).GetUno(Int32.Parse(drDetalle("IdServicio").ToString))
                objDetalle.Cantidad = Decimal.Parse(drDetalle("Cantidad").ToString)
                objDetalle.Precio = Decimal.Parse(drDetalle("Precio").ToString)
                ' Each detail keeps its stored ImporteTotal; nothing here checks it against
                ' Cantidad times Precio or against the header total.
                objDetalle.ImporteTotal = Decimal.Parse(drDetalle("ImporteTotal").ToString)
                obj.MovimientosServiciosDetalles.Add(objDetalle)
            Next

        Else
            Throw New Exception("No Existe el Comprobante de Servicio")
        End If

        Return obj
    End Function
End Class
