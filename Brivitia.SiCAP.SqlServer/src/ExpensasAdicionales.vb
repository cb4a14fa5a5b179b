Imports Brivitia.Datos
''' <summary>
''' Writes and reads the extra charges (adicionales) attached to bills in Expensas. Each write runs
''' through Execute and then hands the same statement text to Sincroniza_I. Each read joins to
''' Expensas so that it can filter by liquidation period and, in most methods, by property.
''' </summary>
Public Class ExpensasAdicionales
    Inherits Brivitia.SqlServer.Comunes
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Values are concatenated into the SQL text. Single quotes in the name are doubled, and the
    ''' amount uses the invariant culture so that it always has a dot separator. For example, 1250.5
    ''' is written as 1250.5 even on a machine whose locale writes 1250,5.
    ''' </summary>
    Public Sub ExpensasAdicionales_I(ByVal IdExpensa As Integer, ByVal IdAdicional As Integer, ByVal NombreAdicional As String, ByVal ImporteAdicional As Decimal, _
               ByVal CantidadCuotas As Integer, ByVal CuotaActual As Integer)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("INSERT INTO ExpensasAdicionales")
            .AppendLine("           (IdExpensa")
            .AppendLine("           ,IdAdicional")
            .AppendLine("           ,NombreAdicional")
            .AppendLine("           ,ImporteAdicional")
            .AppendLine("           ,CantidadCuotas")
            .AppendLine("           ,CuotaActual")
            .AppendLine(") VALUES ")
            .AppendLine(" ( " & IdExpensa & "")
            .AppendLine(" ," & IdAdicional.ToString)
            .AppendLine(" ,'" & Replace(NombreAdicional, "'", "''") & "'")
            .AppendLine(" ," & ImporteAdicional.ToString(System.Globalization.CultureInfo.InvariantCulture) & "")
            ' Installment columns are stored only when CantidadCuotas is positive. With 0 or a
            ' negative count, both columns get NULL and CuotaActual is ignored; for example, (0,
            ' 3) is written as NULL, NULL.
            If CantidadCuotas > 0 Then
                .AppendLine(" ," & CantidadCuotas.ToString)
                .AppendLine(" ," & CuotaActual.ToString)
            Else
                .AppendLine(" , NULL")
                .AppendLine(" , NULL")
            End If
            .AppendLine(")")
        End With

        ' Sincroniza_I is reached only if Execute does not throw, and it receives exactly the
        ' statement that was run.
        Me.Execute(stb.ToString())
        Me.Sincroniza_I(stb.ToString(), "ExpensasAdicionales")
    End Sub

    ''' <summary>
    ''' Removes every row that matches both the bill and the adicional. As in the insert, the same
    ''' text goes to Sincroniza_I after Execute.
    ''' </summary>
    Public Sub BorraAdicional(ByVal IdExpensa As Integer, ByVal IdAdicional As Integer)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .AppendLine("DELETE FROM ExpensasAdicionales")
            .AppendLine(" WHERE IdExpensa = " & IdExpensa.ToString())
            .AppendLine("   AND IdAdicional = " & IdAdicional.ToString)
        End With
        Me.Execute(stb.ToString())
        Me.Sincroniza_I(stb.ToString(), "ExpensasAdicionales")
    End Sub

    ''' <summary>
    ''' DISTINCT gives one row per combination of adicional, name, installment count and current
    ''' installment across all bills of the period. The same adicional at different CuotaActual
    ''' values on two bills therefore appears twice.
    ''' </summary>
    Public Function GetAdicionalesAsignados(ByVal Periodo As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT DISTINCT EA.IdAdicional")
            .AppendLine("      ,EA.NombreAdicional")
            .AppendLine("      ,EA.CantidadCuotas")
            .AppendLine("      ,EA.CuotaActual")
            .AppendLine("  FROM Expensas E")
            .AppendLine(" INNER JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")
            .AppendLine(" WHERE E.PeriodoLiquidacion = " & Periodo.ToString)
        End With

        Return Me.GetDataTable(stb.ToString())

    End Function

    ''' <summary>
    ''' An idInmueble of zero or less leaves the property filter off. Grouping on all three selected
    ''' columns merges duplicates: two adicionales of one bill with equal name and amount come back
    ''' as a single row.
    ''' </summary>
    Public Function GetAdicionales(ByVal Periodo As Integer, ByVal idInmueble As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine(" ,EA.NombreAdicional")
            .AppendLine(" ,EA.ImporteAdicional")
            .AppendLine(" FROM Expensas E")
            .AppendLine(" INNER JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")
            .AppendLine(" WHERE E.PeriodoLiquidacion = " & Periodo.ToString)
            If idInmueble > 0 Then
                .AppendLine("   AND E.IdInmueble = " & idInmueble.ToString)
            End If
            .AppendLine(" GROUP BY E.IdExpensa ,EA.NombreAdicional, EA.ImporteAdicional")
        End With

        Return Me.GetDataTable(stb.ToString())

    End Function
    
    ''' <summary>
    ''' The parameters come in the order PeriodoHasta, PeriodoDesde, unlike the other range methods.
    ''' Both bounds are inclusive, and a Desde greater than Hasta returns no rows.
    ''' </summary>
    Public Function GetAdicionalesInforme(ByVal PeriodoHasta As Integer, ByVal PeriodoDesde As Integer, ByVal idInmueble As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine(" ,EA.NombreAdicional")
            .AppendLine(" ,EA.ImporteAdicional")
            .AppendLine(" FROM Expensas E")
            .AppendLine(" INNER JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")
            .AppendLine(" WHERE E.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine(" AND E.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            If idInmueble > 0 Then
                .AppendLine("   AND E.IdInmueble = " & idInmueble.ToString)
            End If
            .AppendLine(" GROUP BY E.IdExpensa ,EA.NombreAdicional, EA.ImporteAdicional")
        End With

        Return Me.GetDataTable(stb.ToString())

    End Function

    ''' <summary>
    ''' Only adicionales whose AdicionalesLiquidacion row has ImprimeVoucher equal to 'True' are
    ''' returned. The INNER JOIN drops any adicional with no row in that table.
    ''' </summary>
    Public Function GetAdicionalesVoucher(ByVal Periodo As Integer, ByVal idInmueble As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine(" ,EA.NombreAdicional")
            .AppendLine(" ,EA.ImporteAdicional")
            .AppendLine(" ,E.IdInmueble")
            .AppendLine(" ,E.NombrePropietario")
            .AppendLine(" ,AL.CantidadMeses")
            .AppendLine(" ,E.PeriodoLiquidacion")
            .AppendLine(" ,E.PrimerVto")
            ' Subtracting DAY(PrimerVto) - 1 days moves to the first day of PrimerVto's month. For
            ' example, a due date on day 17 minus 16 days lands on day 1 of the same month.
            .AppendLine(" ,DATEADD(""d"", -DAY(E.PrimerVto)+1, E.PrimerVto) AS FechaEmision")
            ' Adds AL.CantidadMeses months to that first day. For example, with CantidadMeses 3,
            ' day 1 of the emission month becomes day 1 three months later.
            .AppendLine(" ,DATEADD(""m"", AL.CantidadMeses, DATEADD(""d"", -DAY(E.PrimerVto)+1, E.PrimerVto) ) AS FechaVencimiento")
            .AppendLine(" FROM Expensas E")
            .AppendLine(" INNER JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")
            .AppendLine(" INNER JOIN AdicionalesLiquidacion AL on AL.IdAdicional = EA.IdAdicional")
            .AppendLine(" WHERE E.PeriodoLiquidacion = " & Periodo.ToString)
            If idInmueble > 0 Then
                .AppendLine("   AND E.IdInmueble = " & idInmueble.ToString)
            End If
            .AppendLine(" AND AL.ImprimeVoucher = 'True'")
            .AppendLine(" GROUP BY E.IdExpensa ,EA.NombreAdicional, EA.ImporteAdicional ,E.IdInmueble ,E.NombrePropietario ,AL.CantidadMeses ,E.PeriodoLiquidacion ,E.PrimerVto")
        End With

        Return Me.GetDataTable(stb.ToString())

    End Function
    ''' <summary>
    ''' This is the same voucher query as GetAdicionalesVoucher, but over an inclusive period range,
    ''' with the parameters here ordered Desde then Hasta.
    ''' </summary>
    Public Function GetAdicionalesVoucherInforme(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal idInmueble As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine(" ,EA.NombreAdicional")
            .AppendLine(" ,EA.ImporteAdicional")
            .AppendLine(" ,E.IdInmueble")
            .AppendLine(" ,E.NombrePropietario")
            .AppendLine(" ,AL.CantidadMeses")
            .AppendLine(" ,E.PeriodoLiquidacion")
            .AppendLine(" ,E.PrimerVto")
            .AppendLine(" ,DATEADD(""d"", -DAY(E.PrimerVto)+1, E.PrimerVto) AS FechaEmision")
            .AppendLine(" ,DATEADD(""m"", AL.CantidadMeses, DATEADD(""d"", -DAY(E.PrimerVto)+1, E.PrimerVto) ) AS FechaVencimiento")
            .AppendLine(" FROM Expensas E")
            .AppendLine(" INNER JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")
            .AppendLine(" INNER JOIN AdicionalesLiquidacion AL on AL.IdAdicional = EA.IdAdicional")
            .AppendLine(" WHERE E.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine(" AND E.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            If idInmueble > 0 Then
                .AppendLine("   AND E.IdInmueble = " & idInmueble.ToString)
            End If
            .AppendLine(" AND AL.ImprimeVoucher = 'True'")
            .AppendLine(" GROUP BY E.IdExpensa ,EA.NombreAdicional, EA.ImporteAdicional ,E.IdInmueble ,E.NombrePropietario ,AL.CantidadMeses ,E.PeriodoLiquidacion ,E.PrimerVto")
        End With

        Return Me.GetDataTable(stb.ToString())

    End Function

    ''' <summary>
    ''' Has no grouping or DISTINCT, so each ExpensasAdicionales row of the period comes back once.
    ''' Each row carries the IdExpensa and IdAdicional pair that BorraAdicional takes.
    ''' </summary>
    Public Function GetAdicionalesBorrar(ByVal Periodo As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine("      ,EA.IdAdicional")
            .AppendLine("      ,EA.NombreAdicional")
            .AppendLine("      ,EA.ImporteAdicional")
            .AppendLine("      ,EA.CantidadCuotas")
            .AppendLine("      ,EA.CuotaActual")
            .AppendLine(" FROM Expensas E")
            .AppendLine(" INNER JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")
            .AppendLine(" WHERE E.PeriodoLiquidacion = " & Periodo.ToString)
        End With

        Return Me.GetDataTable(stb.ToString())

    End Function
    ''' <summary>
    ''' IdAdicional is not selected, and all selected columns are grouped. Two adicionales of the
    ''' bill with equal name, amount and installments therefore merge into one row.
    ''' </summary>
    Public Function GetAdicionalesImprimir(ByVal IdExpensa As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine("      ,EA.NombreAdicional")
            .AppendLine("      ,EA.ImporteAdicional")
            .AppendLine("      ,EA.CantidadCuotas")
            .AppendLine("      ,EA.CuotaActual")
            .AppendLine(" FROM ExpensasAdicionales EA")
            .AppendLine(" INNER JOIN Expensas E on EA.IdExpensa = E.IdExpensa")
            .AppendLine(" WHERE EA.IdExpensa = " & IdExpensa.ToString)
            .AppendLine(" GROUP BY E.IdExpensa ,EA.NombreAdicional, EA.ImporteAdicional, EA.CantidadCuotas, EA.CuotaActual")
        End With

        Return Me.GetDataTable(stb.ToString())
    End Function
    ''' <summary>
    ''' The property, bill and adicional filters apply on any non-zero value, negatives included,
    ''' while the client filter applies only when greater than zero. The name is taken from
    ''' AdicionalesLiquidacion, not from the copy stored in ExpensasAdicionales. Rows are not
    ''' grouped and are ordered by client name, then bill.
    ''' </summary>
    Public Function GetDetallePorAdicionales(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal IdInmueble As Integer, ByVal IdExpensa As Integer, ByVal idcliente As Long, ByVal IdAdicional As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine("      ,E.PeriodoLiquidacion")
            .AppendLine("      ,E.IdInmueble")
            .AppendLine("      ,E.ExpensasInmueble")
            .AppendLine("      ,E.idCliente")
            .AppendLine("      ,P.nombreCliente")
            .AppendLine("      ,EA.IdAdicional")
            .AppendLine("      ,AL.NombreAdicional")
            .AppendLine("      ,EA.ImporteAdicional")
            .AppendLine("      ,EA.CantidadCuotas")
            .AppendLine("      ,EA.CuotaActual")
            .AppendLine("  FROM Expensas E")
            ' These INNER JOINs drop any row whose client or AdicionalesLiquidacion entry is
            ' absent.
            .AppendLine("  INNER JOIN Clientes P ON P.idCliente = E.idCliente ")
            .AppendLine("  INNER JOIN ExpensasAdicionales EA ON EA.IdExpensa = E.IdExpensa")
            .AppendLine("  INNER JOIN AdicionalesLiquidacion AL ON AL.IdAdicional = EA.IdAdicional")
            .AppendLine("  WHERE E.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine("    AND E.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            If IdInmueble <> 0 Then
                .AppendLine(vbTab & "AND E.IdInmueble = " & IdInmueble.ToString)
            End If
            If IdExpensa <> 0 Then
                .AppendLine(vbTab & "AND E.IdExpensa = " & IdExpensa.ToString)
            End If
            If idcliente > 0 Then
                .AppendLine(vbTab & "AND E.idCliente = " & idcliente.ToString)
            End If
            If IdAdicional <> 0 Then
                .AppendLine(vbTab & "AND EA.IdAdicional = " & IdAdicional.ToString)
            End If
            .AppendLine(vbTab & "ORDER BY P.NombreCliente, E.IdExpensa")
        End With
        Return Me.GetDataTable(stb.ToString())
    End Function
End Class
