Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.SqlServer

''' <summary>
''' SQL of what each share earns per period, by share size in feet (table LiquidacionesPagosPorAcciones).
''' </summary>
Public Class LiquidacionesPagosPorAcciones
    Inherits Comunes

    ''' <summary>
    ''' Every statement and parameter name comes from this one comma-separated list, split on commas
    ''' and trimmed. The first two entries, PeriodoLiquidacion and Pies, are the row key: the UPDATE
    ''' skips them with Skip(2) and matches on them in its WHERE. They must stay first.
    ''' </summary>
    Private Const Columnas As String = "PeriodoLiquidacion, Pies, CoeficienteDistribucionExpensas, CantidadAcciones, ExpensasPorAccion, LiquidoPorAccion, NetoPorAccion," &
                                       " LiquidoPorAccionCalculado, LiquidoTotalPorPies"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Builds name/value pairs for all nine columns. The names are "@" plus the column, so they
    ''' match the placeholders that the INSERT and UPDATE derive from Columnas.
    ''' </summary>
    Private Shared Function Valores(ByVal periodo As Integer, ByVal pies As Decimal, ByVal coeficiente As Decimal, ByVal cantidad As Decimal, ByVal expensas As Decimal,
                                    ByVal liquido As Decimal, ByVal neto As Decimal, ByVal liquidoCalculado As Decimal, ByVal liquidoTotalPorPies As Decimal) As Object()
        Return New Object() {"@PeriodoLiquidacion", periodo, "@Pies", pies, "@CoeficienteDistribucionExpensas", coeficiente, "@CantidadAcciones", cantidad,
                             "@ExpensasPorAccion", expensas, "@LiquidoPorAccion", liquido, "@NetoPorAccion", neto, "@LiquidoPorAccionCalculado", liquidoCalculado,
                             "@LiquidoTotalPorPies", liquidoTotalPorPies}
    End Function

    Public Sub LiquidacionesPagosPorAcciones_I(ByVal periodo As Integer, ByVal pies As Decimal, ByVal coeficiente As Decimal, ByVal cantidad As Decimal, ByVal expensas As Decimal,
                                               ByVal liquido As Decimal, ByVal neto As Decimal, ByVal liquidoCalculado As Decimal, ByVal liquidoTotalPorPies As Decimal)
        ' Trim drops the space after each comma. Example: " CoeficienteDistribucionExpensas"
        ' becomes @CoeficienteDistribucionExpensas, matching the name in Valores.
        EjecutarConParametros(_da, "INSERT INTO LiquidacionesPagosPorAcciones (" & Columnas & ") VALUES (" & String.Join(", ", Columnas.Split(","c).Select(Function(c) "@" & c.Trim())) & ")",
                              Valores(periodo, pies, coeficiente, cantidad, expensas, liquido, neto, liquidoCalculado, liquidoTotalPorPies))
    End Sub

    Public Sub LiquidacionesPagosPorAcciones_U(ByVal periodo As Integer, ByVal pies As Decimal, ByVal coeficiente As Decimal, ByVal cantidad As Decimal, ByVal expensas As Decimal,
                                               ByVal liquido As Decimal, ByVal neto As Decimal, ByVal liquidoCalculado As Decimal, ByVal liquidoTotalPorPies As Decimal)
        ' The SET clause covers the seven non-key columns, for example
        ' "CoeficienteDistribucionExpensas = @CoeficienteDistribucionExpensas". The key pair only
        ' selects the row, so a (periodo, pies) with no row updates nothing.
        EjecutarConParametros(_da, "UPDATE LiquidacionesPagosPorAcciones SET " & String.Join(", ", Columnas.Split(","c).Skip(2).Select(Function(c) c.Trim() & " = @" & c.Trim())) &
                                   " WHERE PeriodoLiquidacion = @PeriodoLiquidacion AND Pies = @Pies",
                              Valores(periodo, pies, coeficiente, cantidad, expensas, liquido, neto, liquidoCalculado, liquidoTotalPorPies))
    End Sub

    ''' <summary>Deletes the period's row of the share size, or every row of the period when pies is negative.</summary>
    Public Sub LiquidacionesPagosPorAcciones_D(ByVal periodo As Integer, ByVal pies As Decimal)
        ' A pies of 0 is not negative, so it deletes only the row whose Pies is 0. Any value below
        ' 0, such as -1, clears the whole period.
        EjecutarConParametros(_da, "DELETE FROM LiquidacionesPagosPorAcciones WHERE PeriodoLiquidacion = @PeriodoLiquidacion AND (@Pies < 0 OR Pies = @Pies)",
                              "@PeriodoLiquidacion", periodo, "@Pies", pies)
    End Sub

    Public Function LiquidacionesPagosPorAcciones_GA(ByVal periodo As Integer) As DataTable
        ' Returns the period's rows sorted by share size in feet, ascending.
        Return ConsultarConParametros(_da, "SELECT " & Columnas & " FROM LiquidacionesPagosPorAcciones WHERE PeriodoLiquidacion = @PeriodoLiquidacion ORDER BY Pies",
                                      "@PeriodoLiquidacion", periodo)
    End Function

    Public Function LiquidacionesPagosPorAcciones_G1(ByVal periodo As Integer, ByVal pies As Decimal) As DataTable
        ' Matches both key columns, periodo and pies.
        Return ConsultarConParametros(_da, "SELECT " & Columnas & " FROM LiquidacionesPagosPorAcciones WHERE PeriodoLiquidacion = @PeriodoLiquidacion AND Pies = @Pies",
                                      "@PeriodoLiquidacion", periodo, "@Pies", pies)
    End Function

    ''' <summary>
    ''' Writes the full column list with no WHERE. It is passed to the base Buscar as the
    ''' statement's opening part.
    ''' </summary>
    Private Shared Sub SelectTexto(ByVal stb As StringBuilder)
        stb.AppendLine("SELECT " & Columnas & " FROM LiquidacionesPagosPorAcciones")
    End Sub

    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' columna is accepted only if it equals one of the nine trimmed names, ignoring case.
        ' Example: "pies" passes, but "Pies " fails, because only the list entries are trimmed,
        ' not columna.
        If Not Columnas.Split(","c).Any(Function(c) String.Equals(c.Trim(), columna, StringComparison.OrdinalIgnoreCase)) Then
            Throw New ArgumentException("Columna de búsqueda no válida: " & columna)
        End If
        ' The name reaches the base search exactly as the caller wrote it, in its own casing.
        Return Buscar(columna, valor, AddressOf SelectTexto, Nothing)
    End Function

End Class
