Imports Brivitia.Datos
Imports Brivitia.SqlServer
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' SQL of the vouchers of services done to boats (table MovimientosServicios).
''' </summary>
Public Class MovimientosServicios
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function GetUltimoNroMovimiento() As Integer
        Return CInt(GetCodigoMaximo("IdMovimientoServicio", "MovimientosServicios"))
    End Function

    Public Sub MovimientosServicios_I(ByVal en As MovimientoServicio)
        EjecutarConParametros(_da, "INSERT INTO MovimientosServicios (IdMovimientoServicio, Fecha, IdEmbarcacion, ImporteTotal, IdUsuario) VALUES (@id, @fecha, @embarcacion, @total, @usuario)",
                              "@id", en.IdMovimientoServicio, "@fecha", en.Fecha, "@embarcacion", en.Embarcacion.IdEmbarcacion, "@total", en.ImporteTotal, "@usuario", en.Usuario)
    End Sub

    Public Sub MovimientosServicios_D(ByVal idMovimientoServicio As Integer)
        EjecutarConParametros(_da, "DELETE FROM MovimientosServicios WHERE IdMovimientoServicio = @id", "@id", idMovimientoServicio)
    End Sub

    ''' <summary>The boat's services not settled yet, done up to fechaHasta, go into the settlement of the period.</summary>
    Public Sub AsignarPeriodoLiquidacion(ByVal periodo As Integer, ByVal fechaHasta As Date, ByVal idEmbarcacion As Long)
        EjecutarConParametros(_da, "UPDATE MovimientosServicios SET PeriodoLiquidacion = @periodo WHERE PeriodoLiquidacion IS NULL AND Fecha <= @hasta AND IdEmbarcacion = @embarcacion",
                              "@periodo", periodo, "@hasta", fechaHasta, "@embarcacion", idEmbarcacion)
    End Sub

    ''' <summary>The services of a settlement that is deleted wait for the next one again.</summary>
    Public Sub LiberarPeriodoLiquidacion(ByVal periodo As Integer)
        EjecutarConParametros(_da, "UPDATE MovimientosServicios SET PeriodoLiquidacion = NULL WHERE PeriodoLiquidacion = @periodo", "@periodo", periodo)
    End Sub

End Class

''' <summary>
''' SQL of the lines of the service vouchers (table MovimientosServiciosDetalles).
''' </summary>
Public Class MovimientosServiciosDetalle
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>Inserts every line of the voucher.</summary>
    Public Sub MovimientosServiciosDetalle_I(ByVal en As MovimientoServicio)
        Dim item As Integer = 0
        For Each d As MovimientoServicioDetalle In en.MovimientosServiciosDetalles
            item += 1
            EjecutarConParametros(_da, "INSERT INTO MovimientosServiciosDetalles (IdMovimientoServicio, Item, IdServicio, Cantidad, Precio, ImporteTotal)" &
                                       " VALUES (@id, @item, @servicio, @cantidad, @precio, @total)",
                                  "@id", en.IdMovimientoServicio, "@item", item, "@servicio", d.ServicioEmbarcacion.IdServicioEmbarcacion, "@cantidad", d.Cantidad,
                                  "@precio", d.Precio, "@total", d.ImporteTotal)
        Next
    End Sub

    Public Sub MovimientosServiciosDetalle_D(ByVal idMovimientoServicio As Integer)
        EjecutarConParametros(_da, "DELETE FROM MovimientosServiciosDetalles WHERE IdMovimientoServicio = @id", "@id", idMovimientoServicio)
    End Sub

End Class
