''' <summary>
''' Business rules for current-account entries, built on the base `CuentasCorrientes` class and
''' working through the data access object held in `da`. Some methods hand the work to a
''' `SqlServer.CuentasCorrientes` built on that same `da`. The others build SQL text and run it with
''' `da.GetDataTable`. Debt age flows from `GetMesesDeuda*` through `GetLoMasViejoFecha*` to
''' `GetLoMasViejoDatos`. The debt queries count only entries that are not receipts or advances and
''' whose balance is above `Publicos.ReservaSaldoMinimoSemaforo`.
''' </summary>
Public Class CuentasCorrientes
    Inherits Brivitia.Reglas.CuentasCorrientes

    Public Sub New()
        ' Chains to the other constructor with a new `DataAccess`, so both paths set
        ' `NombreEntidad` and `da` the same way.
        Me.New(New Datos.DataAccess())
    End Sub
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.New()
        Me.NombreEntidad = "CuentasCorrientes"
        ' Every method queries through `da` or passes it on, so passing an existing `DataAccess`
        ' makes these calls run on the caller's data access object.
        da = accesoDatos
    End Sub

    Public Sub BorrarCtaCtePorPeriodo(ByVal FechaEmision As Integer)
        ' A new SQL-layer object is built on `da` for each call, so the deletion goes through this
        ' instance's data access.
        Dim lCta As New SqlServer.CuentasCorrientes(da)
        lCta.BorrarCtaCtePorPeriodo(FechaEmision)
    End Sub

    Public Function GetComprobantesPorPeriodo(ByVal Periodo As Integer, ByVal Orden As String) As DataTable
        Dim lCta As New SqlServer.CuentasCorrientes(da)
        Return lCta.GetComprobantesPorPeriodo(Periodo, Orden)
    End Function
    Public Function GetComprobantesInversionistasPorPeriodo(ByVal sucursales As Brivitia.Entidades.Sucursal(), ByVal periodo As Integer, ByVal tomaFoto As Boolean) As DataTable
        Dim lCta As New SqlServer.CuentasCorrientes(da)
        Dim tabla As DataTable = lCta.GetComprobantesInversionistasPorPeriodo(sucursales, periodo, tomaFoto)
        ' el siguiente procesamiento es para poner el saldo en null cuando se repite el IdCliente, y que en el informe no se imprima el saldo más de una vez
        ' cuando la tabla entre desordenada (ej. 21.06)
        tabla.DefaultView.Sort = "IdCliente"
        ' Holds the last numeric `IdCliente` seen in sorted order, so only the first row of each
        ' client keeps its balance. Example: ids 7, 7, 9 give the second 7 a null `SaldoCtaCte`.
        Dim wIdClienteAnterior As Int64 = 0
        ' Walks the sorted view rather than `tabla.Rows`, so equal ids are adjacent. Editing
        ' `SaldoCtaCte` does not touch the sort key, so the order holds during the loop.
        For Each vistaWIdCliente As DataRowView In tabla.DefaultView
            Dim wIdCliente As DataRow = vistaWIdCliente.Row
            ' Rows with a non-numeric or null `IdCliente` are skipped and leave
            ' `wIdClienteAnterior` unchanged.
            If IsNumeric(wIdCliente("IdCliente")) Then
                Dim wIdClienteActual As Int64 = Int64.Parse(wIdCliente("IdCliente").ToString())
                If wIdClienteAnterior = wIdClienteActual Then
                    wIdCliente("SaldoCtaCte") = DBNull.Value
                End If
                wIdClienteAnterior = wIdClienteActual
            End If
        Next
        ' ya puesto el saldo en null en los comprobantes que le siguen al primero del cliente 
        ' cuyo IdCliente se repite, se cancela el ordenamiento por IdCliente 
        tabla.DefaultView.Sort = ""
        ' The nulled balances live in the rows themselves, so they survive clearing the sort and
        ' the rows come back in their original order.
        Return tabla
    End Function

    ' Si el cliente tuviera menos de un mes de antigüedad en su cuenta corriente, le pone cero
    Public Function GetMesesDeudaCliente(ByVal Sucursal As Int32, ByVal IdCliente As Int64) As Int64
        Dim fec As DateTime? = GetLoMasViejoFecha(Sucursal, IdCliente)
        If fec.HasValue Then
            ' `DateDiff` by month counts calendar month boundaries crossed, not whole months.
            ' Example: oldest 31 Jan and now 1 Feb gives 1.
            Return DateDiff(DateInterval.Month, fec.Value, DateTime.Now)
        Else
            Return 0
        End If
    End Function

    Public Function GetMesesDeudaEmbarcacion(ByVal Sucursal As Int32, ByVal IdEmbarcacion As Int64) As Int64
        Dim fec As DateTime? = GetLoMasViejoFechaembarcacion(Sucursal, IdEmbarcacion)
        If fec.HasValue Then
            ' Same month count as the client version, using the oldest pending entry of the boat.
            Return DateDiff(DateInterval.Month, fec.Value, DateTime.Now)
        Else
            Return 0
        End If
    End Function
    Public Function GetLoMasViejoFecha(ByVal Sucursal As Int32, ByVal IdCliente As Int64) As DateTime?
        Dim fec As DateTime? = Nothing
        ' Passes 0 as the boat id. Because `GetLoMasViejoDatos` filters by client whenever
        ' `IdCliente` is not 0, the boat id is then ignored.
        Dim t As DataTable = GetLoMasViejoDatos(Sucursal, IdCliente, 0)
        ' `MIN` over no matching rows still returns one row holding NULL. Its `ToString` is empty,
        ' so the method returns Nothing and callers report 0 months.
        If t.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(t.Rows(0)("LoMasViejo").ToString()) Then
            fec = DateTime.Parse(t.Rows(0)("LoMasViejo").ToString())
        End If
        Return fec
    End Function


    Public Function GetLoMasViejoFechaembarcacion(ByVal Sucursal As Int32, ByVal IdEmbarcacion As Int64) As DateTime?
        Dim fec As DateTime? = Nothing
        ' Passing 0 as the client id makes `GetLoMasViejoDatos` filter by boat instead.
        Dim t As DataTable = GetLoMasViejoDatos(Sucursal, 0, IdEmbarcacion)
        If t.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(t.Rows(0)("LoMasViejo").ToString()) Then
            fec = DateTime.Parse(t.Rows(0)("LoMasViejo").ToString())
        End If
        Return fec
    End Function

    ''' <summary>
    ''' Filters by client when `IdCliente` is not 0, otherwise by boat. The client filter wins if
    ''' both are given.
    ''' </summary>
    Public Function GetLoMasViejoDatos(ByVal Sucursal As Int32, ByVal IdCliente As Int64, ByVal IdEmbarcacion As Int64) As DataTable
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Length = 0

            .AppendLine("SELECT MIN(cc.Fecha) as LoMasViejo FROM CuentasCorrientes cc")
            .AppendLine("  INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CC.IdTipoComprobante")
            .AppendLine(" WHERE cc.IdSucursal = " & Sucursal.ToString())
            If IdCliente <> 0 Then
                .AppendLine("   AND cc.IdCliente = " & IdCliente.ToString())
            Else
                .AppendLine("   AND cc.IdEmbarcacion = " & IdEmbarcacion.ToString())
            End If
            ' Leaves out receipts and advances, so only charges count as debt.
            .AppendLine("   AND TC.EsRecibo = 'False' and TC.EsAnticipo = 'False'")
            ' Entries whose balance is at or below the threshold are not counted as owed.
            .AppendFormat("   AND cc.Saldo > {0}", Publicos.ReservaSaldoMinimoSemaforo)

        End With
        Return Me.da.GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Lists the client's pending invoices with the same filters as `GetLoMasViejoDatos`, so the
    ''' oldest `Fecha` here matches the date used for the debt age.
    ''' </summary>
    Public Function GetDeudaClienteParaBotado(ByVal Sucursal As Int32, ByVal IdCliente As Int64) As DataTable
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Length = 0

            .AppendLine("SELECT cc.IdTipoComprobante, cc.Letra, cc.CentroEmisor, cc.NumeroComprobante, cc.Saldo, cc.Fecha FROM CuentasCorrientes cc")
            .AppendLine("  INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CC.IdTipoComprobante")
            .AppendLine(" WHERE cc.IdSucursal = " & Sucursal.ToString())
            .AppendLine("   AND cc.IdCliente = " & IdCliente.ToString())
            .AppendLine("   AND TC.EsRecibo = 'False' and TC.EsAnticipo = 'False'")
            .AppendFormat("   AND cc.Saldo > {0}", Publicos.ReservaSaldoMinimoSemaforo)
        End With
        Return Me.da.GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Same listing as `GetDeudaClienteParaBotado`, selected by boat instead of by client.
    ''' </summary>
    Public Function GetDeudaClienteParaBotadoEmbarcacion(ByVal Sucursal As Int32, ByVal IdEmbarcacion As Int64) As DataTable
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Length = 0

            .AppendLine("SELECT cc.IdTipoComprobante, cc.Letra, cc.CentroEmisor, cc.NumeroComprobante, cc.Saldo, cc.Fecha FROM CuentasCorrientes cc")
            .AppendLine("  INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CC.IdTipoComprobante")
            .AppendLine(" WHERE cc.IdSucursal = " & Sucursal.ToString())
            .AppendLine("   AND cc.IdEmbarcacion = " & IdEmbarcacion.ToString())
            .AppendLine("   AND TC.EsRecibo = 'False' and TC.EsAnticipo = 'False'")
            .AppendFormat("   AND cc.Saldo > {0}", Publicos.ReservaSaldoMinimoSemaforo)
        End With
        Return Me.da.GetDataTable(sql.ToString)
    End Function

    Public Function GetSaldoParaBotado(ByVal Sucursal As Int32, ByVal IdCliente As Int64) As DataTable
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Length = 0

            ' Advances are not excluded here, so they count in the sum. With no matching rows,
            ' `SUM` yields one row with a NULL `Saldo`.
            .AppendLine("SELECT SUM(cc.Saldo) as Saldo FROM CuentasCorrientes cc")
            .AppendLine("  INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CC.IdTipoComprobante")
            .AppendLine(" WHERE cc.IdSucursal = " & Sucursal.ToString())
            .AppendLine("   AND cc.IdCliente = " & IdCliente.ToString())
            .AppendLine("   AND TC.EsRecibo = 'False' ")
            'SIN LA CONDICION DE COMPARAR SI EL SALDO ES MAYOR AL SALDO MINIMO PARA PODER OBTENER EL SALDO REAL DEL CLIENTE
        End With
        Return Me.da.GetDataTable(sql.ToString)
    End Function

    Public Function GetCantFactPendientesClienteParaBotado(ByVal Sucursal As Int32, ByVal IdCliente As Int64) As DataTable
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Length = 0

            ' `COUNT` on `Letra` counts only rows where it is not null, using the same filters as
            ' `GetDeudaClienteParaBotado`.
            .AppendLine("SELECT COUNT(cc.LETRA) as CantFactPend  FROM CuentasCorrientes cc")
            .AppendLine("  INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CC.IdTipoComprobante")
            .AppendLine(" WHERE cc.IdSucursal = " & Sucursal.ToString())
            .AppendLine("   AND cc.IdCliente = " & IdCliente.ToString())
            .AppendLine("   AND TC.EsRecibo = 'False' and TC.EsAnticipo = 'False'")
            .AppendFormat("   AND cc.Saldo > {0}", Publicos.ReservaSaldoMinimoSemaforo)
        End With
        Return Me.da.GetDataTable(sql.ToString)
    End Function
End Class
