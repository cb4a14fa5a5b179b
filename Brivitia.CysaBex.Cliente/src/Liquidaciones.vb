Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Settlement periods, their charges, the invoices of the charges and the investors' earnings.
''' Forwards every call to the rules of the same name.
''' </summary>
Public Class Liquidaciones
    Inherits BaseClienteReglas(Of CysaBex.Reglas.Liquidaciones)

    ''' <summary>
    ''' Unlike the CObj calls in BaseClienteReglas, these calls are early bound, because _reglas has
    ''' the concrete type CysaBex.Reglas.Liquidaciones here. A changed rules-layer signature
    ''' therefore fails at compile time. When tipo is omitted, Nothing is forwarded, and the rules
    ''' layer decides what an absent type means.
    ''' </summary>
    Public Function GetUltimoPeriodoLiquidacion(Optional ByVal tipo As Liquidacion.TipoLiquidacion? = Nothing) As Integer
        Return _reglas.GetUltimoPeriodoLiquidacion(tipo)
    End Function

    ''' <summary>
    ''' Takes only the period, with no tipo, unlike most lookups in this class.
    ''' </summary>
    Public Function GetUno(ByVal periodo As Integer) As Liquidacion
        Return _reglas.GetUno(periodo)
    End Function

    ''' <summary>
    ''' Here tipo has no default, so callers must pass it, though Nothing is still accepted because
    ''' it is nullable.
    ''' </summary>
    Public Function GetFechaLiqExiste(ByVal periodo As Integer, ByVal tipo As Liquidacion.TipoLiquidacion?) As DataTable
        Return _reglas.GetFechaLiqExiste(periodo, tipo)
    End Function

    Public Function GetNuevaLiquidacion(ByVal periodo As Integer, ByVal tipo As Liquidacion.TipoLiquidacion?, ByVal totalGastosOperativos As Decimal,
                                        ByVal tomaFoto As Boolean) As DataTable
        ' The four arguments are forwarded in the same order, with no rounding or checks on
        ' totalGastosOperativos here.
        Return _reglas.GetNuevaLiquidacion(periodo, tipo, totalGastosOperativos, tomaFoto)
    End Function

    Public Function GetLiquidacion(ByVal periodo As Integer, ByVal tipo As Liquidacion.TipoLiquidacion?) As DataTable
        Return _reglas.GetLiquidacion(periodo, tipo)
    End Function

    ''' <summary>
    ''' Four adjacent Decimal parameters are passed positionally. Swapping any two compiles without
    ''' warning, so keep the order identical to the rules-layer signature. dtCargos is passed as the
    ''' same DataTable reference, so any changes the rules make to it are visible to the caller.
    ''' </summary>
    Public Sub GrabarLiquidacionYCargos(ByVal periodo As Integer, ByVal dtCargos As DataTable, ByVal totalGastosOperativos As Decimal,
                                        ByVal totalAlquilerAnteriorCalculos As Decimal, ByVal pagoAdicionalPorAccion As Decimal,
                                        ByVal pagoAdicionalPorAccionOtros As Decimal, ByVal tipo As Liquidacion.TipoLiquidacion?)
        _reglas.GrabarLiquidacionYCargos(periodo, dtCargos, totalGastosOperativos, totalAlquilerAnteriorCalculos, pagoAdicionalPorAccion, pagoAdicionalPorAccionOtros, tipo)
    End Sub

    ''' <summary>
    ''' Takes the same period and tipo pair used by GrabarLiquidacionYCargos.
    ''' </summary>
    Public Sub EliminarLiquidacionYCargos(ByVal periodo As Integer, ByVal tipo As Liquidacion.TipoLiquidacion?)
        _reglas.EliminarLiquidacionYCargos(periodo, tipo)
    End Sub

    Public Function GetLiquidacionParaFacturar(ByVal periodo As Integer) As DataTable
        Return _reglas.GetLiquidacionParaFacturar(periodo)
    End Function

    ''' <summary>
    ''' This and the other Totales methods take only the period, so tipo cannot narrow them from
    ''' this class.
    ''' </summary>
    Public Function TotalesIVAs(ByVal periodo As Integer) As DataTable
        Return _reglas.TotalesIVAs(periodo)
    End Function

    Public Function TotalesNetos(ByVal periodo As Integer) As DataTable
        Return _reglas.TotalesNetos(periodo)
    End Function

    ''' <summary>
    ''' codigoCliente is a Long, the category ids are Integers and idAreaComun is a String. Mixing
    ''' these up fails to compile, but swapping the two category ids or the two Booleans does not.
    ''' </summary>
    Public Function GetLiquidacionImprimir(ByVal periodo As Integer, ByVal codigoCliente As Long, ByVal idCategoriaCliente As Integer, ByVal idCategoriaEmbarcacion As Integer,
                                           ByVal tomaFoto As Boolean, ByVal idAreaComun As String, ByVal incluirIVA As Boolean) As DataTable
        Return _reglas.GetLiquidacionImprimir(periodo, codigoCliente, idCategoriaCliente, idCategoriaEmbarcacion, tomaFoto, idAreaComun, incluirIVA)
    End Function

    Public Function TotalesNetosMultiNave(ByVal periodo As Integer) As DataTable
        Return _reglas.TotalesNetosMultiNave(periodo)
    End Function

    ''' <summary>
    ''' The argument names pair an IVA and a Neto total for each of 105, 210 and 270. All seven
    ''' totals are Decimal, so a misordered pair compiles silently. When dtRecupero is omitted,
    ''' Nothing is forwarded.
    ''' </summary>
    Public Sub GrabarFacturasDeCargos(ByVal periodo As Integer, ByVal totalGastosNoGravado As Decimal,
                                      ByVal totalGastosIVA105 As Decimal, ByVal totalGastosNeto105 As Decimal,
                                      ByVal totalGastosIVA210 As Decimal, ByVal totalGastosNeto210 As Decimal,
                                      ByVal totalGastosIVA270 As Decimal, ByVal totalGastosNeto270 As Decimal,
                                      ByVal dtCargos As DataTable, ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String,
                                      Optional ByVal dtRecupero As DataTable = Nothing)
        _reglas.GrabarFacturasDeCargos(periodo, totalGastosNoGravado, totalGastosIVA105, totalGastosNeto105, totalGastosIVA210, totalGastosNeto210,
                                    totalGastosIVA270, totalGastosNeto270, dtCargos, metodo, idFuncion, dtRecupero)
    End Sub

    ''' <summary>
    ''' Takes the same metodo and idFuncion that GrabarFacturasDeCargos receives for the period.
    ''' </summary>
    Public Sub EliminarFacturasDeCargos(ByVal periodo As Integer, ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String)
        _reglas.EliminarFacturasDeCargos(periodo, metodo, idFuncion)
    End Sub

    Public Function GetLiquidacionParaInversionistas(ByVal periodo As Integer, ByVal tomaFoto As Boolean) As DataTable
        Return _reglas.GetLiquidacionParaInversionistas(periodo, tomaFoto)
    End Function

    ''' <summary>
    ''' Returns the rules layer's nested result type unchanged, so callers compile against
    ''' CysaBex.Reglas directly.
    ''' </summary>
    Public Function GetPagoInversionistaPorAccion(ByVal periodo As Integer, ByVal tomaFoto As Boolean, ByVal dtInversionistas As DataTable) As CysaBex.Reglas.Liquidaciones.GetPagoInversionistaPorAccionResult
        Return _reglas.GetPagoInversionistaPorAccion(periodo, tomaFoto, dtInversionistas)
    End Function

    ''' <summary>
    ''' dtDetalle and dtPagoPorAccion are both DataTable, so passing them in reverse order compiles
    ''' without error.
    ''' </summary>
    Public Sub GrabarGananciasAInversionistas(ByVal periodo As Integer, ByVal dtDetalle As DataTable, ByVal dtPagoPorAccion As DataTable,
                                              ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String)
        _reglas.GrabarGananciasAInversionistas(periodo, dtDetalle, dtPagoPorAccion, metodo, idFuncion)
    End Sub

    ''' <summary>
    ''' Takes one detail table and no per-share payment table, unlike
    ''' GrabarGananciasAInversionistas.
    ''' </summary>
    Public Sub GrabarGananciasAPropietarios(ByVal periodo As Integer, ByVal dtDetalle As DataTable, ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion,
                                            ByVal idFuncion As String)
        _reglas.GrabarGananciasAPropietarios(periodo, dtDetalle, metodo, idFuncion)
    End Sub

    Public Sub EliminarGananciasAInversionistas(ByVal periodo As Integer, ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String)
        _reglas.EliminarGananciasAInversionistas(periodo, metodo, idFuncion)
    End Sub

    ''' <summary>
    ''' Returns the rules layer's Boolean unchanged for the given period and nullable tipo.
    ''' </summary>
    Public Function ExisteFoto(ByVal periodo As Integer, ByVal tipo As Liquidacion.TipoLiquidacion?) As Boolean
        Return _reglas.ExisteFoto(periodo, tipo)
    End Function

    Public Function GetLiquidacionParaPropietarios(ByVal periodo As Integer) As DataTable
        Return _reglas.GetLiquidacionParaPropietarios(periodo)
    End Function

    ''' <summary>
    ''' Takes only the period, like GetLiquidacionParaPropietarios above.
    ''' </summary>
    Public Function GetLiquidacionParaPropietariosTotales(ByVal periodo As Integer) As DataTable
        Return _reglas.GetLiquidacionParaPropietariosTotales(periodo)
    End Function

End Class
