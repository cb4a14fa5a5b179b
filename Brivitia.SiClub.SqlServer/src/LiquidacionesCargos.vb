Imports Brivitia.Datos
Imports Brivitia.SqlServer.SqlParametrizado

''' <summary>
''' One charge per member and settlement period (table LiquidacionesCargos), with its due dates and,
''' once invoiced, the invoice that bills it.
''' </summary>
Public Class LiquidacionesCargos
    Inherits Brivitia.SqlServer.Comunes

    ''' <summary>
    ''' Hands da to the base class, and every query of this class runs through the inherited _da.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The caller supplies the charge number; GetProximoCodigoCargos gives the next free one for
    ''' the branch. Detail lines point back to this charge through IdLiquidacionCargo together with
    ''' the same period and branch. The invoice columns are not set here; ActualizarComprobante
    ''' writes them later.
    ''' </summary>
    Public Sub LiquidacionesCargos_I(ByVal periodo As Integer, ByVal idLiquidacionCargo As Integer, ByVal idSucursal As Integer, ByVal idCliente As Long, ByVal categoria As String,
                                     ByVal importeAlquiler As Decimal, ByVal importeTasaMunicipal As Decimal, ByVal importeExpensaAdicionalEslora As Decimal,
                                     ByVal importeExpensaAdicionalAlturaTotal As Decimal, ByVal importeTotal As Decimal, ByVal fechaVencimiento1 As Date, ByVal importeVencimiento1 As Decimal,
                                     ByVal fechaVencimiento2 As Date, ByVal importeVencimiento2 As Decimal, ByVal importeTotalAdicionales As Decimal, ByVal porcDevengado As Decimal)
        ' The statement has sixteen columns and sixteen placeholders, and they pair up in the
        ' order listed. Adding a column means changing the column list, the VALUES list and the
        ' name/value pairs together.
        EjecutarConParametros(_da, "INSERT INTO LiquidacionesCargos (PeriodoLiquidacion, IdLiquidacionCargo, IdSucursal, IdCliente, Categoria, ImporteAlquiler, ImporteTasaMunicipal," &
                                   " ImporteExpensaAdicionalEslora, ImporteExpensaAdicionalAlturaTotal, ImporteTotal, FechaVencimiento1, ImporteVencimiento1, FechaVencimiento2," &
                                   " ImporteVencimiento2, ImporteTotalAdicionales, PorcDevengado)" &
                                   " VALUES (@periodo, @id, @sucursal, @cliente, @categoria, @alquiler, @tasa, @eslora, @altura, @total, @vto1, @importe1, @vto2, @importe2, @adicionales, @devengado)",
                              "@periodo", periodo, "@id", idLiquidacionCargo, "@sucursal", idSucursal, "@cliente", idCliente, "@categoria", categoria, "@alquiler", importeAlquiler,
                              "@tasa", importeTasaMunicipal, "@eslora", importeExpensaAdicionalEslora, "@altura", importeExpensaAdicionalAlturaTotal, "@total", importeTotal,
                              "@vto1", fechaVencimiento1, "@importe1", importeVencimiento1, "@vto2", fechaVencimiento2, "@importe2", importeVencimiento2,
                              "@adicionales", importeTotalAdicionales, "@devengado", porcDevengado)
    End Sub

    ''' <summary>Deletes the period's charges of the branch. Every SiClub period is monthly, so the kind selects nothing more.</summary>
    Public Sub LiquidacionesCargos_D(ByVal periodo As Integer, ByVal tipo As Nullable(Of Brivitia.Entidades.Liquidacion.TipoLiquidacion), ByVal idSucursal As Integer)
        ' Deletes charges only. The detail lines that carry these charge numbers are removed
        ' separately by LiquidacionesDetallesClientes_D for the same period and branch.
        EjecutarConParametros(_da, "DELETE FROM LiquidacionesCargos WHERE PeriodoLiquidacion = @periodo AND IdSucursal = @sucursal", "@periodo", periodo, "@sucursal", idSucursal)
    End Sub

    ''' <summary>The next charge number of the branch (1 for the first).</summary>
    Public Function GetProximoCodigoCargos(ByVal idSucursal As Integer) As Long
        ' The maximum is taken over all of the branch's rows in every period, so charge numbers
        ' keep rising from one period to the next and never restart. For example, if the branch's
        ' highest number is 41, this returns 42.
        Return GetCodigoMaximo("IdLiquidacionCargo", "LiquidacionesCargos", "IdSucursal = " & idSucursal.ToString) + 1
    End Function

    Public Function GetCargosPorPeriodo(ByVal periodo As Integer, ByVal idSucursal As Integer) As DataTable
        ' Rows come back ordered by charge number, which matches insertion order when the numbers
        ' came from GetProximoCodigoCargos.
        Return ConsultarConParametros(_da, "SELECT * FROM LiquidacionesCargos WHERE PeriodoLiquidacion = @periodo AND IdSucursal = @sucursal ORDER BY IdLiquidacionCargo",
                                      "@periodo", periodo, "@sucursal", idSucursal)
    End Function

    ''' <summary>Records on the charge the invoice that bills it; empty values clear it.</summary>
    Public Sub ActualizarComprobante(ByVal idLiquidacionCargo As Integer, ByVal periodo As Integer, ByVal idCliente As Long, ByVal idSucursal As Integer,
                                     ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short?, ByVal numeroComprobante As Long?, ByVal importe As Decimal?)
        ' Empty strings are turned into Nothing, so the type and letter are cleared rather than
        ' stored as ''. The nullable numbers are bound just as they arrive. The WHERE clause
        ' requires charge, period, member and branch to all match, so a wrong combination changes
        ' no row.
        EjecutarConParametros(_da, "UPDATE LiquidacionesCargos SET IdTipoComprobante = @tipo, Letra = @letra, CentroEmisor = @centro, NumeroComprobante = @numero, ImporteComprobante = @importe" &
                                   " WHERE IdLiquidacionCargo = @id AND PeriodoLiquidacion = @periodo AND IdCliente = @cliente AND IdSucursal = @sucursal",
                              "@tipo", If(String.IsNullOrEmpty(idTipoComprobante), Nothing, idTipoComprobante), "@letra", If(String.IsNullOrEmpty(letra), Nothing, letra),
                              "@centro", centroEmisor, "@numero", numeroComprobante, "@importe", importe,
                              "@id", idLiquidacionCargo, "@periodo", periodo, "@cliente", idCliente, "@sucursal", idSucursal)
    End Sub

End Class
