Imports Brivitia.Datos
Imports Brivitia.SqlServer.SqlParametrizado

''' <summary>
''' Notes that go on a member's invoice for one settlement period (table LiquidacionesObservaciones).
''' </summary>
Public Class LiquidacionesObservaciones
    Inherits Brivitia.SqlServer.Comunes

    ''' <summary>
    ''' Passes the DataAccess to the base class. Every method below hands the inherited _da to the
    ''' parameterized helpers, so the values travel as parameters and not as SQL text.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Removes all notes of one settlement period in one branch, and notes of other periods or
    ''' branches stay. The period comes first here, while the two reads take the branch first.
    ''' </summary>
    Public Sub LiquidacionesObservaciones_D(ByVal periodo As Integer, ByVal idSucursal As Integer)
        EjecutarConParametros(_da, "DELETE FROM LiquidacionesObservaciones WHERE PeriodoLiquidacion = @periodo AND IdSucursal = @sucursal", "@periodo", periodo, "@sucursal", idSucursal)
    End Sub

    Public Function GetPorSucursal(ByVal idSucursal As Integer, ByVal periodo As Integer) As DataTable
        ' Rows come back ordered by IdLiquidacionObservacion. An unknown branch or period gives an
        ' empty table.
        Return ConsultarConParametros(_da, "SELECT IdLiquidacionObservacion, IdCliente, Observacion FROM LiquidacionesObservaciones" &
                                           " WHERE IdSucursal = @sucursal AND PeriodoLiquidacion = @periodo ORDER BY IdLiquidacionObservacion",
                                      "@sucursal", idSucursal, "@periodo", periodo)
    End Function

    ''' <summary>The notes of the period with the member and the holder who is billed.</summary>
    Public Function GetPorSucursalConDatosCliente(ByVal idSucursal As Integer, ByVal periodo As Integer) As DataTable
        ' The INNER JOIN drops notes whose IdCliente has no Clientes row. The billed holder comes
        ' from the member's IdClienteCtaCte: member 42 linked to 7 yields IdFacturarA 7 and the
        ' name of client 7 as Titular, and with no link it yields 42 and its own name.
        Return ConsultarConParametros(_da, "SELECT O.IdLiquidacionObservacion, O.IdCliente, ISNULL(C.IdClienteCtaCte, C.IdCliente) AS IdFacturarA," &
                                           " ISNULL(T.NombreCliente, C.NombreCliente) AS Titular, O.Observacion" &
                                           " FROM LiquidacionesObservaciones O INNER JOIN Clientes C ON C.IdCliente = O.IdCliente" &
                                           " LEFT JOIN Clientes T ON T.IdCliente = C.IdClienteCtaCte" &
                                           " WHERE O.IdSucursal = @sucursal AND O.PeriodoLiquidacion = @periodo ORDER BY O.IdLiquidacionObservacion",
                                      "@sucursal", idSucursal, "@periodo", periodo)
    End Function

End Class
