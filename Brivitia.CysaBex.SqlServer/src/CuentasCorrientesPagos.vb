' Reads receipt rows from CuentasCorrientesPagos that settle vouchers issued for cargos of a given
' liquidation period, joining on the payment's second voucher key (the columns ending in 2).
' GetPagos covers the expensa and alquiler vouchers of a cargo and can narrow to one settlement
' type. GetPagosInversionistas covers the inversionista voucher. Both build the SQL as text and
' run it through GetDataTable.
Imports System.Type
Imports System.Text
Imports Brivitia.Datos

Public Class CuentasCorrientesPagos
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructor"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#End Region

#Region "Uso General"

    ''' <summary>
    ''' Two SELECTs of the same shape are joined by UNION ALL, so their column lists line up. A
    ''' payment that matches both the expensa and the alquiler voucher of a cargo appears once per
    ''' match.
    ''' </summary>
    Public Function GetPagos(ByVal Periodo As Integer, ByVal tipo As Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion?) As DataTable
        Dim stb As New StringBuilder

        With stb
            .AppendLine("SELECT * FROM CuentasCorrientesPagos CCP")
            .AppendLine(" INNER JOIN Cargos C ON (C.IdSucursal = CCP.IdSucursal")
            .AppendLine("                     AND C.IdTipoComprobanteExpensa = CCP.IdTipoComprobante2")
            .AppendLine("                     AND C.LetraExpensa = CCP.Letra2")
            .AppendLine("                     AND C.CentroEmisorExpensa = CCP.CentroEmisor2")
            .AppendLine("                     AND C.NumeroComprobanteExpensa = CCP.NumeroComprobante2)")
            ' Only these three receipt types count as payments here.
            .AppendLine(" WHERE (CCP.IdTipoComprobante = 'RECIBO' OR CCP.IdTipoComprobante = 'RECIBOPROV' OR CCP.IdTipoComprobante = 'RECIBOCYO')")
            .AppendLine("   AND C.PeriodoLiquidacion = " + Periodo.ToString)
            ' Nothing applies no type filter, Alquiler adds 'A', Expensas adds 'E', and any other
            ' value adds nothing. The block is repeated in the second SELECT because each half has
            ' its own WHERE.
            If tipo.HasValue Then
                If tipo.Value = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Alquiler Then
                    .AppendLine("   AND C.TipoLiquidacion = 'A'")
                ElseIf tipo.Value = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Expensas Then
                    .AppendLine("   AND C.TipoLiquidacion = 'E'")
                End If
            End If
            ' UNION ALL keeps duplicates and does not sort, and there is no ORDER BY, so rows come
            ' back in whatever order the server returns them.
            .AppendLine(" UNION ALL ")
            .AppendLine("SELECT * FROM CuentasCorrientesPagos CCP")
            .AppendLine(" INNER JOIN Cargos C ON (C.IdSucursal = CCP.IdSucursal")
            .AppendLine("                     AND C.IdTipoComprobanteAlquiler = CCP.IdTipoComprobante2")
            .AppendLine("                     AND C.LetraAlquiler = CCP.Letra2")
            .AppendLine("                     AND C.CentroEmisorAlquiler = CCP.CentroEmisor2")
            .AppendLine("                     AND C.NumeroComprobanteAlquiler = CCP.NumeroComprobante2)")
            .AppendLine(" WHERE (CCP.IdTipoComprobante = 'RECIBO' OR CCP.IdTipoComprobante = 'RECIBOPROV' OR CCP.IdTipoComprobante = 'RECIBOCYO')")
            .AppendLine("   AND C.PeriodoLiquidacion = " + Periodo.ToString)
            If tipo.HasValue Then
                If tipo.Value = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Alquiler Then
                    .AppendLine("   AND C.TipoLiquidacion = 'A'")
                ElseIf tipo.Value = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Expensas Then
                    .AppendLine("   AND C.TipoLiquidacion = 'E'")
                End If
            End If
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Uses the same receipt filter as GetPagos, matched against the cargo's inversionista voucher
    ''' columns, with no settlement-type filter.
    ''' </summary>
    Public Function GetPagosInversionistas(ByVal Periodo As Integer) As DataTable
        Dim stb As New StringBuilder("")

        stb.Length = 0
        With stb
            .AppendLine("SELECT * FROM CuentasCorrientesPagos CCP")
            .AppendLine(" INNER JOIN Cargos C ON (C.IdSucursal = CCP.IdSucursal")
            .AppendLine("                     AND C.IdTipoComprobanteInversionista = CCP.IdTipoComprobante2")
            .AppendLine("                     AND C.LetraInversionista = CCP.Letra2")
            .AppendLine("                     AND C.CentroEmisorInversionista = CCP.CentroEmisor2")
            .AppendLine("                     AND C.NumeroComprobanteInversionista = CCP.NumeroComprobante2)")
            .AppendLine(" WHERE (CCP.IdTipoComprobante = 'RECIBO' OR CCP.IdTipoComprobante = 'RECIBOPROV' OR CCP.IdTipoComprobante = 'RECIBOCYO')")
            .AppendLine("   AND C.PeriodoLiquidacion = " + Periodo.ToString)
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

#End Region

End Class
