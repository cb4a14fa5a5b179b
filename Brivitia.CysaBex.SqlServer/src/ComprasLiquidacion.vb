Imports Brivitia.Datos
Imports Brivitia.SqlServer
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' SQL of the purchase amounts passed to the settlements (table ComprasLiquidaciones: each part of a
''' supplier's voucher line to be settled, OrdenLiquidacion numbering the parts of one line; a part
''' with no PeriodoLiquidacion waits for the next settlement).
''' </summary>
Public Class ComprasLiquidacion
    Inherits Comunes

    ''' <summary>
    ''' Hands the data access to the base class; every method here passes _da to
    ''' ConsultarConParametros or EjecutarConParametros.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The eight keys that identify one voucher line. The text begins with a space so it can follow
    ''' the table name directly, and callers can add more conditions with " AND ...". Its parameter
    ''' names must match the ones Linea produces.
    ''' </summary>
    Private Const DeLaLinea As String = " WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND Letra = @letra AND CentroEmisor = @centro" &
                                        " AND NumeroComprobante = @numero AND IdProveedor = @proveedor AND IdConcepto = @concepto AND Orden = @orden"

    ''' <summary>
    ''' Builds the eight key parameters as a flat list of name and value in turn, the form the query
    ''' helpers take. A new List is returned so the caller can add more pairs before calling
    ''' ToArray.
    ''' </summary>
    Private Shared Function Linea(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer,
                                  ByVal numeroComprobante As Long, ByVal idProveedor As Long, ByVal idConcepto As Integer, ByVal orden As Long) As List(Of Object)
        Return New List(Of Object) From {"@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numeroComprobante,
                                         "@proveedor", idProveedor, "@concepto", idConcepto, "@orden", orden}
    End Function

    ''' <summary>A part of the voucher line to settle, numbered after the line's other parts.</summary>
    Public Sub ComprasLiquidaciones_I(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer,
                                      ByVal numeroComprobante As Long, ByVal idProveedor As Long, ByVal idConcepto As Integer, ByVal orden As Long,
                                      ByVal importeALiquidar As Decimal, ByVal liquidado As Boolean)
        ' One list of pairs serves both statements: first the numbering query, then, once
        ' extended, the insert.
        Dim pares As List(Of Object) = Linea(idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante, idProveedor, idConcepto, orden)
        ' The new part is numbered one above the highest OrdenLiquidacion of the same line.
        ' COALESCE turns the NULL that MAX gives for a line with no parts into 0, so the first
        ' part gets 1. If parts 1 and 3 exist, the new part gets 4. An aggregate with no GROUP BY
        ' always returns exactly one row, so Rows(0) exists.
        Dim siguiente As Integer = CInt(ConsultarConParametros(_da, "SELECT COALESCE(MAX(OrdenLiquidacion), 0) + 1 FROM ComprasLiquidaciones" & DeLaLinea, pares.ToArray()).Rows(0)(0))
        ' These pairs are added only after the numbering query has run, so that query got just the
        ' eight key pairs.
        pares.AddRange({"@ordenLiquidacion", siguiente, "@importe", importeALiquidar, "@liquidado", liquidado})
        ' The insert sets neither PeriodoLiquidacion nor FechaLiquidacion. Liquidado is stored as
        ' the caller passes it, whatever the period.
        EjecutarConParametros(_da, "INSERT INTO ComprasLiquidaciones (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdProveedor, IdConcepto, Orden," &
                                   " OrdenLiquidacion, ImporteALiquidar, Liquidado) VALUES (@sucursal, @tipo, @letra, @centro, @numero, @proveedor, @concepto, @orden," &
                                   " @ordenLiquidacion, @importe, @liquidado)", pares.ToArray())
    End Sub

    ''' <summary>
    ''' Deletes a single part by the line's keys and its OrdenLiquidacion. The other parts keep
    ''' their numbers. With parts 1, 2 and 3, deleting 2 leaves a gap and the next insert gets 4;
    ''' deleting 3 instead lets the next insert get 3 again.
    ''' </summary>
    Public Sub ComprasLiquidaciones_D(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer,
                                      ByVal numeroComprobante As Long, ByVal idProveedor As Long, ByVal idConcepto As Integer, ByVal orden As Long,
                                      ByVal ordenLiquidacion As Integer)
        Dim pares As List(Of Object) = Linea(idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante, idProveedor, idConcepto, orden)
        pares.AddRange({"@ordenLiquidacion", ordenLiquidacion})
        EjecutarConParametros(_da, "DELETE FROM ComprasLiquidaciones" & DeLaLinea & " AND OrdenLiquidacion = @ordenLiquidacion", pares.ToArray())
    End Sub

    ''' <summary>The same part, the supplier given by its document.</summary>
    Public Sub EliminarMovLiquidacion(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer,
                                      ByVal numeroComprobante As Long, ByVal tipoDocProveedor As String, ByVal nroDocProveedor As Long, ByVal idConcepto As Integer,
                                      ByVal orden As Long, ByVal ordenLiquidacion As Integer)
        ' The supplier is resolved through Proveedores by document type and number. Because of IN,
        ' a part belonging to any supplier row with that document is deleted. If no supplier has
        ' that document, nothing is deleted.
        EjecutarConParametros(_da, "DELETE FROM ComprasLiquidaciones WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND Letra = @letra AND CentroEmisor = @centro" &
                                   " AND NumeroComprobante = @numero AND IdConcepto = @concepto AND Orden = @orden AND OrdenLiquidacion = @ordenLiquidacion" &
                                   " AND IdProveedor IN (SELECT IdProveedor FROM Proveedores WHERE TipoDocProveedor = @tipoDoc AND NroDocProveedor = @nroDoc)",
                              "@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numeroComprobante,
                              "@concepto", idConcepto, "@orden", orden, "@ordenLiquidacion", ordenLiquidacion, "@tipoDoc", tipoDocProveedor, "@nroDoc", nroDocProveedor)
    End Sub

    ''' <summary>The parts waiting go into the settlement of the period.</summary>
    Public Sub ActualizarMovimientosSinLiquidar(ByVal periodoLiquidacion As Integer, ByVal fechaLiquidacion As Date)
        ' Marks every part of every line that has no period as settled in the given period and
        ' date. A second call finds only parts inserted since the first.
        ' ActualizarMovimientosLiquidados undoes this for one period.
        EjecutarConParametros(_da, "UPDATE ComprasLiquidaciones SET FechaLiquidacion = @fecha, Liquidado = 1, PeriodoLiquidacion = @periodo WHERE PeriodoLiquidacion IS NULL",
                              "@fecha", fechaLiquidacion, "@periodo", periodoLiquidacion)
    End Sub

    ''' <summary>The parts of a deleted settlement wait for the next one again.</summary>
    Public Sub ActualizarMovimientosLiquidados(ByVal periodo As Integer)
        ' Clears the date, the flag and the period of every part of the period. Liquidado goes
        ' back to 0 even for parts that were inserted with liquidado True.
        EjecutarConParametros(_da, "UPDATE ComprasLiquidaciones SET FechaLiquidacion = NULL, Liquidado = 0, PeriodoLiquidacion = NULL WHERE PeriodoLiquidacion = @periodo",
                              "@periodo", periodo)
    End Sub

    ''' <summary>
    ''' Shared select list, which callers extend with their own WHERE; ImporteALiquidar comes out as
    ''' Importe.
    ''' </summary>
    Private Const Seleccion As String = "SELECT CL.IdSucursal, CL.IdTipoComprobante, CL.Letra, CL.CentroEmisor, CL.NumeroComprobante, CL.IdProveedor, CL.IdConcepto, CL.Orden," &
                                        " CL.OrdenLiquidacion, CL.ImporteALiquidar AS Importe, CL.PeriodoLiquidacion FROM ComprasLiquidaciones CL"

    ''' <summary>The parts of the period's settlement, or those waiting for one when periodo is 0.</summary>
    Public Function GetComprasLiquidaciones(Optional ByVal periodo As Integer = 0) As DataTable
        ' With periodo 0 the first branch returns the parts without a period. The second branch
        ' then also compares against 0. Any other value makes the first branch false, so only that
        ' period's parts come back.
        Return ConsultarConParametros(_da, Seleccion & " WHERE (@periodo = 0 AND CL.PeriodoLiquidacion IS NULL) OR CL.PeriodoLiquidacion = @periodo ORDER BY CL.IdSucursal, CL.NumeroComprobante, CL.Orden",
                                      "@periodo", periodo)
    End Function

    ''' <summary>
    ''' Summary template. {0}, {1} and {2} are the alias names of the rubro, concept and supplier
    ''' ids, filled in by String.Format, so the same query can feed tables with different column
    ''' names. Importe and ImporteDistribuido are the same sum, so they start out equal. Because of
    ''' the INNER JOINs, parts whose concept, rubro or supplier row is missing are left out of the
    ''' totals. Callers append WHERE, GROUP BY and ORDER BY.
    ''' </summary>
    Private Const Resumen As String = "SELECT C.IdRubroConcepto AS {0}, CL.IdConcepto AS {1}, CL.IdProveedor AS {2}, R.NombreRubroConcepto AS Rubro, C.NombreConcepto AS Concepto," &
                                      " P.NombreProveedor AS Proveedor, SUM(CL.ImporteALiquidar) AS Importe, SUM(CL.ImporteALiquidar) AS ImporteDistribuido" &
                                      " FROM ComprasLiquidaciones CL INNER JOIN Conceptos C ON C.IdConcepto = CL.IdConcepto" &
                                      " INNER JOIN RubrosConceptos R ON R.IdRubroConcepto = C.IdRubroConcepto INNER JOIN Proveedores P ON P.IdProveedor = CL.IdProveedor"

    Private Function GetResumen(ByVal condicion As String, ByVal periodo As Integer) As DataTable
        Return ConsultarConParametros(_da, String.Format(Resumen, LiquidacionDetalle.Columnas.IdItem, LiquidacionDetalle.Columnas.IdSector, LiquidacionDetalle.Columnas.IdEmbarcacion) &
                                           condicion & " GROUP BY C.IdRubroConcepto, CL.IdConcepto, CL.IdProveedor, R.NombreRubroConcepto, C.NombreConcepto, P.NombreProveedor" &
                                           " ORDER BY R.NombreRubroConcepto, C.NombreConcepto", "@periodo", periodo)
    End Function

    ''' <summary>The amounts by rubro, concept and supplier (the settlement's detail) of the period, or of those waiting when periodo is 0.</summary>
    Public Function GetComprasLiquidacionesResumido(ByVal nombreTabla As String, ByVal periodo As Integer) As DataTable
        ' Same period rule as GetComprasLiquidaciones: 0 means the parts still waiting.
        Dim dt As DataTable = GetResumen(" WHERE (@periodo = 0 AND CL.PeriodoLiquidacion IS NULL) OR CL.PeriodoLiquidacion = @periodo", periodo)
        dt.TableName = nombreTabla
        Return dt
    End Function

    ''' <summary>The detail of a settled period.</summary>
    Public Function GetUltimaLiquidacion(ByVal periodo As Integer) As DataTable
        ' Unlike GetComprasLiquidacionesResumido, periodo 0 does not pick the waiting parts here;
        ' it matches only rows stored with period 0.
        Return GetResumen(" WHERE CL.PeriodoLiquidacion = @periodo", periodo)
    End Function

    ''' <summary>The period's charges by rack: the share of the expenses (importeExpensas) and the municipal rate of each client's rack.</summary>
    Public Function GetCargosUltimaLiquidacion(ByVal periodo As Integer) As DataTable
        ' Reads Cargos rather than ComprasLiquidaciones, and skips charges with no IdCama. The
        ' column ImporteExpensaAdicionalEslora comes out as importeTasaMunicipal. A column with
        ' the same name ImporteExpensaAdicionalEslora is also returned, fixed at 0.0, along with
        ' importe, importeAlquiler and ImporteExpensaAdicionalAlturaTotal.
        Return ConsultarConParametros(_da, "SELECT K.IdCliente, K.CodigoCliente, K.NombreCliente, K.IdCategoria, K.NombreCategoria, K.IdCama, K.CodigoCama, 0.0 AS importe," &
                                           " K.ImporteExpensas AS importeExpensas, K.ImporteExpensaAdicionalEslora AS importeTasaMunicipal, 0.0 AS importeAlquiler," &
                                           " 0.0 AS ImporteExpensaAdicionalEslora, 0.0 AS ImporteExpensaAdicionalAlturaTotal, K.ImporteTotalAdicionales" &
                                           " FROM Cargos K WHERE K.PeriodoLiquidacion = @periodo AND K.IdCama IS NOT NULL ORDER BY K.NombreCliente, K.CodigoCama", "@periodo", periodo)
    End Function

    ''' <summary>The net amounts settled in the period by VAT rate of their voucher lines, and the VAT of each rate.</summary>
    Public Function GetIvasComprasLiquidaciones(ByVal periodo As Integer) As DataTable
        ' The LEFT JOIN keeps parts that have no matching product line. Their NULL Alicuota
        ' becomes 0 through COALESCE, so they count as NetoNoGravado. Rates other than 0, 10.5, 21
        ' and 27 fall into no column. VAT is computed on each summed net and rounded to two
        ' decimals: a Neto210 of 1000.50 gives 210.105, rounded to 210.11. Over a period with no
        ' parts, SUM yields NULL, and the outer COALESCE turns that into a single row of zeros.
        Return ConsultarConParametros(_da, "SELECT COALESCE(SUM(CASE WHEN COALESCE(CP.Alicuota, 0) = 0 THEN CL.ImporteALiquidar ELSE 0 END), 0) AS NetoNoGravado," &
                                           " COALESCE(SUM(CASE WHEN CP.Alicuota = 10.5 THEN CL.ImporteALiquidar ELSE 0 END), 0) AS Neto105," &
                                           " COALESCE(SUM(CASE WHEN CP.Alicuota = 21 THEN CL.ImporteALiquidar ELSE 0 END), 0) AS Neto210," &
                                           " COALESCE(SUM(CASE WHEN CP.Alicuota = 27 THEN CL.ImporteALiquidar ELSE 0 END), 0) AS Neto270," &
                                           " ROUND(COALESCE(SUM(CASE WHEN CP.Alicuota = 10.5 THEN CL.ImporteALiquidar ELSE 0 END), 0) * 0.105, 2) AS IVA105," &
                                           " ROUND(COALESCE(SUM(CASE WHEN CP.Alicuota = 21 THEN CL.ImporteALiquidar ELSE 0 END), 0) * 0.21, 2) AS IVA210," &
                                           " ROUND(COALESCE(SUM(CASE WHEN CP.Alicuota = 27 THEN CL.ImporteALiquidar ELSE 0 END), 0) * 0.27, 2) AS IVA270" &
                                           " FROM ComprasLiquidaciones CL LEFT JOIN ComprasProductos CP ON CP.IdSucursal = CL.IdSucursal AND CP.IdTipoComprobante = CL.IdTipoComprobante" &
                                           " AND CP.Letra = CL.Letra AND CP.CentroEmisor = CL.CentroEmisor AND CP.NumeroComprobante = CL.NumeroComprobante" &
                                           " AND CP.IdProveedor = CL.IdProveedor AND CP.Orden = CL.Orden WHERE CL.PeriodoLiquidacion = @periodo", "@periodo", periodo)
    End Function

    ''' <summary>The settled amounts of the periods, by rubro, concept and supplier.</summary>
    Public Function GetLiquidacionInforme(ByVal periodoDesde As Integer, ByVal periodoHasta As Integer) As DataTable
        ' Here the aliases are the ids' own names. BETWEEN includes both ends, and each group sums
        ' its amounts over the whole range of periods, not period by period.
        Return ConsultarConParametros(_da, String.Format(Resumen, LiquidacionDetalle.Columnas.IdRubroConcepto, LiquidacionDetalle.Columnas.IdConcepto, LiquidacionDetalle.Columnas.IdProveedor) &
                                           " WHERE CL.PeriodoLiquidacion BETWEEN @desde AND @hasta GROUP BY C.IdRubroConcepto, CL.IdConcepto, CL.IdProveedor, R.NombreRubroConcepto," &
                                           " C.NombreConcepto, P.NombreProveedor ORDER BY R.NombreRubroConcepto, C.NombreConcepto", "@desde", periodoDesde, "@hasta", periodoHasta)
    End Function

    ''' <summary>The settled parts one by one (of those waiting when periodo is 0), narrowed by whichever filter is given.</summary>
    Public Function GetLiquidacionDetallada(ByVal periodo As Integer, ByVal idConcepto As Integer, ByVal idProveedor As Long, ByVal idTipoComprobante As String,
                                            ByVal letra As String, ByVal centroEmisor As Integer, ByVal numeroComprobante As Long) As DataTable
        ' Each filter is switched off by its zero or empty value. Null strings are turned into
        ' empty ones so the '' test applies to them. For example, idProveedor 0 and letra "A" give
        ' all suppliers, but only lines with letter A.
        Return ConsultarConParametros(_da, Seleccion &
                                           " WHERE ((@periodo = 0 AND CL.PeriodoLiquidacion IS NULL) OR CL.PeriodoLiquidacion = @periodo)" &
                                           " AND (@concepto = 0 OR CL.IdConcepto = @concepto) AND (@proveedor = 0 OR CL.IdProveedor = @proveedor)" &
                                           " AND (@tipo = '' OR CL.IdTipoComprobante = @tipo) AND (@letra = '' OR CL.Letra = @letra)" &
                                           " AND (@centro = 0 OR CL.CentroEmisor = @centro) AND (@numero = 0 OR CL.NumeroComprobante = @numero)" &
                                           " ORDER BY CL.IdTipoComprobante, CL.Letra, CL.CentroEmisor, CL.NumeroComprobante, CL.Orden",
                                      "@periodo", periodo, "@concepto", idConcepto, "@proveedor", idProveedor, "@tipo", If(idTipoComprobante, String.Empty),
                                      "@letra", If(letra, String.Empty), "@centro", centroEmisor, "@numero", numeroComprobante)
    End Function

    ''' <summary>The settled amount of each concept month by month over the periods (supplier given by its document, when given).</summary>
    Public Function GetComparativoMensual(ByVal periodoDesde As Integer, ByVal periodoHasta As Integer, ByVal idConcepto As Integer,
                                          ByVal tipoDocProveedor As String, ByVal nroDocProveedor As Long) As DataTable
        ' Grouping by PeriodoLiquidacion gives one row per concept and period, and a period with
        ' no amount for a concept has no row. The supplier filter applies only when nroDoc is
        ' nonzero; with 0, tipoDoc is ignored. The join to Proveedores stays even without a
        ' filter, so parts whose supplier row is missing are never counted.
        Return ConsultarConParametros(_da, "SELECT R.NombreRubroConcepto, R.IdRubroConcepto, C.NombreConcepto, CL.IdConcepto, CL.PeriodoLiquidacion, SUM(CL.ImporteALiquidar) AS Importe" &
                                           " FROM ComprasLiquidaciones CL INNER JOIN Conceptos C ON C.IdConcepto = CL.IdConcepto" &
                                           " INNER JOIN RubrosConceptos R ON R.IdRubroConcepto = C.IdRubroConcepto INNER JOIN Proveedores P ON P.IdProveedor = CL.IdProveedor" &
                                           " WHERE CL.PeriodoLiquidacion BETWEEN @desde AND @hasta AND (@concepto = 0 OR CL.IdConcepto = @concepto)" &
                                           " AND (@nroDoc = 0 OR (P.TipoDocProveedor = @tipoDoc AND P.NroDocProveedor = @nroDoc))" &
                                           " GROUP BY R.NombreRubroConcepto, R.IdRubroConcepto, C.NombreConcepto, CL.IdConcepto, CL.PeriodoLiquidacion" &
                                           " ORDER BY R.NombreRubroConcepto, C.NombreConcepto, CL.PeriodoLiquidacion",
                                      "@desde", periodoDesde, "@hasta", periodoHasta, "@concepto", idConcepto, "@tipoDoc", If(tipoDocProveedor, String.Empty), "@nroDoc", nroDocProveedor)
    End Function

End Class
