' Builds SQL text by concatenating integer arguments into statements and sends it through the
' inherited Comunes members: Execute for writes and GetDataTable for reads. The two write methods
' insert or delete a link row between an expense and an infraction movement. After executing, each
' passes the same SQL text with the table name to Sincroniza_I. The read methods filter expenses
' by liquidation period, by a period range or by expense id, several of them over
' ExpensasAdicionales, and return the rows as a DataTable. No state is kept besides what the
' constructor hands to the base class.
Imports Brivitia.Datos
Imports System.Text
Imports Brivitia.Entidades

Public Class ExpensasInfracciones
    Inherits Brivitia.SqlServer.Comunes

    ''' <summary>
    ''' Hands the DataAccess to Comunes, whose Execute, GetDataTable and Sincroniza_I every method
    ''' here relies on.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Adds one link row between an expense and an infraction movement; both values are written as
    ''' integer literals, so no quoting is involved.
    ''' </summary>
    Public Sub ExpensasInfracciones_I(ByVal IdExpensa As Integer, _
                                       ByVal IdMovimientoInfraccion As Integer)


        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("INSERT INTO ExpensasInfracciones")
            .AppendLine("           (IdExpensa")
            .AppendLine("           ,IdMovimientoInfraccion")
            .AppendLine(") VALUES ")
            .AppendLine(" ( " & IdExpensa & "")
            .AppendLine(" ," & IdMovimientoInfraccion.ToString)
            .AppendLine(")")
        End With

        ' Execute runs first, and only then does Sincroniza_I receive the identical statement text
        ' together with the table name.
        MyBase.Execute(strSQL.ToString)
        MyBase.Sincroniza_I(strSQL.ToString, "ExpensasInfracciones")
    End Sub

    ''' <summary>
    ''' IdInfraccion is compared against IdMovimientoInfraccion, so callers pass a movement id. If
    ''' no row matches, the DELETE affects nothing and Sincroniza_I is still called with the
    ''' statement.
    ''' </summary>
    Public Sub BorraInfraccion(ByVal IdExpensa As Integer, ByVal IdInfraccion As Integer)
        Dim strSQL As New StringBuilder("")
        With strSQL
            .AppendLine("DELETE FROM ExpensasInfracciones")
            .AppendLine(" WHERE IdExpensa = " & IdExpensa.ToString)
            .AppendLine("   AND IdMovimientoInfraccion = " & IdInfraccion.ToString)
        End With

        MyBase.Execute(strSQL.ToString)
        MyBase.Sincroniza_I(strSQL.ToString, "ExpensasInfracciones")
    End Sub

    ''' <summary>
    ''' Lists the additional charges attached to any expense of the period; DISTINCT collapses
    ''' repeats, so three expenses carrying additional 4 at installment 2 of 6 yield a single row.
    ''' </summary>
    Public Function GetInfraccionesAsignados(ByVal Periodo As Integer) As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("SELECT DISTINCT EA.IdAdicional")
            .AppendLine("      ,EA.NombreAdicional")
            .AppendLine("      ,EA.CantidadCuotas")
            .AppendLine("      ,EA.CuotaActual")
            .AppendLine("  FROM Expensas E")
            .AppendLine(" INNER JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")
            .AppendLine(" WHERE E.PeriodoLiquidacion = " & Periodo.ToString)
        End With

        Return (MyBase.GetDataTable(strSQL.ToString))

    End Function

    ''' <summary>
    ''' Follows link row to movement to its detail lines to the infraction name; GROUP BY merges
    ''' detail lines of one expense that repeat the same name and unit amount, so two such lines
    ''' appear once.
    ''' </summary>
    Public Function GetInfracciones(ByVal Periodo As Integer) As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine("      ,I.NombreInfraccion")
            .AppendLine("      ,MID.importeUnitario")
            .AppendLine("  FROM ExpensasInfracciones EI")
            .AppendLine(" INNER JOIN Expensas E on E.IdExpensa = EI.IdExpensa")
            .AppendLine(" INNER JOIN MovimientosInfracciones MI on MI.IdMovimientoInfraccion = EI.IdMovimientoInfraccion")
            .AppendLine(" INNER JOIN MovimientosInfraccionesDetalles MID on MID.IdMovimientoInfraccion = MI.IdMovimientoInfraccion")
            .AppendLine(" INNER JOIN Infracciones I on I.IdInfraccion = MID.idInfraccion")
            .AppendLine(" WHERE E.PeriodoLiquidacion = " & Periodo.ToString)
            .AppendLine(" GROUP BY E.IdExpensa  ,I.NombreInfraccion ,MID.importeUnitario")
        End With

        Return (MyBase.GetDataTable(strSQL.ToString))

    End Function

    ''' <summary>
    ''' Arguments arrive as Hasta then Desde, and the range is inclusive at both ends, so Desde 5
    ''' and Hasta 7 covers periods 5, 6 and 7.
    ''' </summary>
    Public Function GetInfraccionesInforme(ByVal PeriodoHasta As Integer, ByVal PeriodoDesde As Integer, ByVal idInmueble As Integer) As DataTable
        Dim strSQL As New StringBuilder("")
        With strSQL
            .Length = 0
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine(" ,EA.NombreAdicional")
            .AppendLine(" ,EA.ImporteAdicional")
            .AppendLine(" FROM Expensas E")
            .AppendLine(" INNER JOIN ExpensasAdicionales EA on EA.IdExpensa = E.IdExpensa")
            .AppendLine(" WHERE E.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine(" AND E.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            ' Only a positive property id narrows the result; 0 or a negative value keeps every
            ' property in the range.
            If (idInmueble > 0) Then
                .AppendLine("   AND E.IdInmueble = " & idInmueble.ToString)
            End If
            ' Grouping on every selected column drops rows that repeat the same name and amount
            ' within one expense.
            .AppendLine(" GROUP BY E.IdExpensa ,EA.NombreAdicional, EA.ImporteAdicional")


        End With

        Return (MyBase.GetDataTable(strSQL.ToString))

    End Function

    Public Function GetInfraccionesBorrar(ByVal Periodo As Integer) As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine("   ,EI.idMovimientoInfraccion")
            .AppendLine("   FROM Expensas E")
            .AppendLine("  INNER JOIN ExpensasInfracciones EI on EI.IdExpensa = E.IdExpensa")
            .AppendLine(" WHERE E.PeriodoLiquidacion = " & Periodo.ToString)

        End With

        Return (MyBase.GetDataTable(strSQL.ToString))

    End Function

    ''' <summary>
    ''' Returns one expense's additionals with installment count and current installment; an id with
    ''' no additionals gives an empty table.
    ''' </summary>
    Public Function GetInfraccionesImprimir(ByVal IdExpensa As Integer) As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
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

        Return (MyBase.GetDataTable(strSQL.ToString))

    End Function

    ''' <summary>
    ''' Each optional filter is added only when its argument is set: IdInmueble, IdExpensa and
    ''' IdAdicional apply for any nonzero value, negatives included, while idCliente applies only
    ''' when positive. For example, arguments (5, 7, 0, 0, 12, 0) keep client 12's additionals in
    ''' periods 5 to 7.
    ''' </summary>
    Public Function GetDetallePorInfracciones(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal IdInmueble As Integer, ByVal IdExpensa As Integer, ByVal idCliente As Int64, ByVal IdAdicional As Integer) As DataTable
        Dim strSQL As New StringBuilder("")
        With strSQL
            .Length = 0
            .AppendLine("SELECT E.IdExpensa")
            .AppendLine("      ,E.PeriodoLiquidacion")
            .AppendLine("      ,E.IdInmueble")
            .AppendLine("      ,E.ExpensasInmueble")
            .AppendLine("      ,E.idCliente ")
            .AppendLine("      ,P.NombreCliente")
            .AppendLine("      ,EA.IdAdicional")
            .AppendLine("      ,AL.NombreAdicional")
            .AppendLine("      ,EA.ImporteAdicional")
            .AppendLine("      ,EA.CantidadCuotas")
            .AppendLine("      ,EA.CuotaActual")
            .AppendLine("  FROM Expensas E")
            .AppendLine("  INNER JOIN Clientes P ON P.idCliente = E.idCliente ")
            .AppendLine("  INNER JOIN ExpensasAdicionales EA ON EA.IdExpensa = E.IdExpensa")
            .AppendLine("  INNER JOIN AdicionalesLiquidacion AL ON AL.IdAdicional = EA.IdAdicional")
            .AppendLine("  WHERE E.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine("    AND E.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            If (IdInmueble <> 0) Then
                .AppendLine(vbTab & "AND E.IdInmueble = " & IdInmueble.ToString)
            End If
            If (IdExpensa <> 0) Then
                .AppendLine(vbTab & "AND E.IdExpensa = " & IdExpensa.ToString)
            End If
            If (idCliente > 0) Then
                .AppendLine(vbTab & "AND E.idCliente = " & idCliente.ToString)
            End If
            If (IdAdicional <> 0) Then
                .AppendLine(vbTab & "AND EA.IdAdicional = " & IdAdicional.ToString)
            End If
            ' Sorting by client name, then expense id, groups each client's rows together for the
            ' report.
            .AppendLine(vbTab & "ORDER BY P.NombreCliente, E.IdExpensa")

        End With

        Return (MyBase.GetDataTable(strSQL.ToString))
    End Function


End Class
