Imports Brivitia.Datos
Imports Brivitia.SiClub.Entidades

''' <summary>
''' Notes that go on the members' invoices of a settlement period.
''' </summary>
Public Class LiquidacionesObservaciones
    Inherits Brivitia.Reglas.Base

    ''' <summary>
    ''' Builds its own DataAccess, so an instance made this way does not share a connection or
    ''' transaction with other rules objects.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    ''' <summary>
    ''' Pass the caller's DataAccess so the queries run on the same connection as the caller's other
    ''' rules objects.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "LiquidacionesObservaciones"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' Takes idSucursal before periodo, the reverse of LiquidacionesCargos.GetCargosPorPeriodo.
    ''' CInt and CLng throw on a null Id, while a null Observacion becomes an empty string.
    ''' </summary>
    Public Function GetPorSucursal(ByVal idSucursal As Integer, ByVal periodo As Integer) As List(Of LiquidacionObservacion)
        Return EjecutaConConexion(Function() CargaLista(Of LiquidacionObservacion)(New Brivitia.SiClub.SqlServer.LiquidacionesObservaciones(da).GetPorSucursal(idSucursal, periodo),
                                            Sub(o, dr)
                                                o.IdLiquidacionObservacion = CInt(dr(LiquidacionObservacion.Columnas.IdLiquidacionObservacion.ToString))
                                                o.IdCliente = CLng(dr(LiquidacionObservacion.Columnas.IdCliente.ToString))
                                                o.Observacion = dr(LiquidacionObservacion.Columnas.Observacion.ToString).ToString
                                            End Sub, Function() New LiquidacionObservacion))
    End Function

    ''' <summary>
    ''' Returns the raw table with the member's data, not LiquidacionObservacion entities.
    ''' </summary>
    Public Function GetPorSucursalConDatosCliente(ByVal idSucursal As Integer, ByVal periodo As Integer) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.LiquidacionesObservaciones(da).GetPorSucursalConDatosCliente(idSucursal, periodo))
    End Function

End Class
