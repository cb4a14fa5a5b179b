Imports Brivitia.Datos

''' <summary>
''' Payments received against the charges of a settlement period (table CuentasCorrientesPagos).
''' </summary>
Public Class CuentasCorrientesPagos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>The payments of a branch for a period; with a settlement kind, only those of that kind.</summary>
    Public Function GetPagos(ByVal idSucursal As Integer, ByVal periodo As Integer, ByVal tipoLiquidacion As String) As DataTable
        Return Consultar(_da, "SELECT * FROM CuentasCorrientesPagos WHERE IdSucursal = @sucursal AND Periodo = @periodo AND (@tipo IS NULL OR TipoLiquidacion = @tipo)",
                         "@sucursal", idSucursal, "@periodo", periodo, "@tipo", tipoLiquidacion)
    End Function

    ''' <summary>The installments of a voucher (a receipt's: the vouchers it pays), by installment.</summary>
    Public Function GetPorComprobante(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String,
                                      ByVal centroEmisor As Integer, ByVal numeroComprobante As Long) As DataTable
        Return Consultar(_da, "SELECT * FROM CuentasCorrientesPagos WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND Letra = @letra" &
                         " AND CentroEmisor = @centro AND NumeroComprobante = @numero ORDER BY Cuota",
                         "@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numeroComprobante)
    End Function

    ''' <summary>
    ''' Graba una cuota de un comprobante: su clave y número de cuota, emisión, vencimiento, importe y saldo, forma
    ''' de pago, observación, el comprobante de cuenta corriente al que pertenece y los vencimientos 2 a 5 con su
    ''' importe. Los demás valores no tienen columna en esta base.
    ''' </summary>
    Public Sub CuentasCorrientesPagos_I(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String,
                                        ByVal centroEmisor As Integer, ByVal numeroComprobante As Long, ByVal cuota As Integer,
                                        ByVal fechaEmision As Date, ByVal fechaVencimiento As Date, ByVal importeCuota As Decimal,
                                        ByVal saldoCuota As Decimal, ByVal idFormasPago As Integer, ByVal observacion As String,
                                        ByVal idTipoComprobanteCuenta As String, ByVal numeroComprobanteCuenta As Long,
                                        ByVal centroEmisorCuenta As Integer, ByVal cantidad As Integer, ByVal letraCuenta As String,
                                        ByVal descuentoRecargoPorc As Decimal, ByVal descuentoRecargo As Decimal,
                                        ByVal importePagado As Decimal, ByVal interes As Decimal,
                                        ByVal fechaVencimiento2 As Date?, ByVal importeCuota2 As Decimal?,
                                        ByVal fechaVencimiento3 As Date?, ByVal importeCuota3 As Decimal?,
                                        ByVal fechaVencimiento4 As Date?, ByVal importeCuota4 As Decimal?,
                                        ByVal fechaVencimiento5 As Date?, ByVal importeCuota5 As Decimal?,
                                        ByVal ParamArray otros() As Object)
        Ejecutar(_da, "INSERT INTO CuentasCorrientesPagos (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Cuota," &
                 " FechaEmision, FechaVencimiento, ImporteCuota, SaldoCuota, IdFormasPago, Observacion, IdTipoComprobante2, Letra2," &
                 " CentroEmisor2, NumeroComprobante2, FechaVencimiento2, ImporteCuota2, FechaVencimiento3, ImporteCuota3," &
                 " FechaVencimiento4, ImporteCuota4, FechaVencimiento5, ImporteCuota5) VALUES (@suc, @tipo, @letra, @centro, @numero," &
                 " @cuota, @emision, @vto, @importe, @saldo, @forma, @obs, @tipo2, @letra2, @centro2, @numero2, @vto2, @imp2, @vto3, @imp3," &
                 " @vto4, @imp4, @vto5, @imp5)",
                 "@suc", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numeroComprobante,
                 "@cuota", cuota, "@emision", fechaEmision, "@vto", fechaVencimiento, "@importe", importeCuota, "@saldo", saldoCuota,
                 "@forma", idFormasPago, "@obs", observacion, "@tipo2", idTipoComprobanteCuenta, "@letra2", letraCuenta,
                 "@centro2", centroEmisorCuenta, "@numero2", numeroComprobanteCuenta, "@vto2", fechaVencimiento2, "@imp2", importeCuota2,
                 "@vto3", fechaVencimiento3, "@imp3", importeCuota3, "@vto4", fechaVencimiento4, "@imp4", importeCuota4,
                 "@vto5", fechaVencimiento5, "@imp5", importeCuota5)
    End Sub

End Class
