' Builds SQL Server statements as text for the Liquidaciones table of liquidation periods, and for
' the read queries that feed a liquidation: candidate charges per boat, bed or investor, stored
' charges from Cargos for printing and billing, owner and investor reports, and tax and net
' totals. Each method fills a StringBuilder with clauses, writing argument values straight into
' the text, and hands the result to the inherited Execute or GetDataTable. Four of the six write
' methods also pass the executed text and the table name to Sincroniza_I. Periods are integers of
' the form year then two-digit month, as the month-13 rollover in GetProximoPeriodoLiquidacion
' shows. Many queries switch between live tables and the per-period Liquidaciones* snapshot tables
' through a tipoLiquidacion, usarFoto or tomaFoto argument, mapping Alquiler to ProcesoAlquileres
' or 'A' and Expensas to ProcesoExpensas or 'E'.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.SqlServer
Imports LiquidacionCysaBex = Brivitia.CysaBex.Entidades.Liquidacion

''' <summary>
''' Execute, GetDataTable, Sincroniza_I, GetStringFromBoolean and the _da field are used here but
''' declared elsewhere, reached through the Comunes base class or its imports; every statement in
''' the class runs through them.
''' </summary>
Public Class Liquidaciones
    Inherits Comunes

    ''' <summary>
    ''' The data access object goes to the base class, so every query built below runs on that
    ''' connection; no other state is kept in this class.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub
    ''' <summary>
    ''' Inserts the header row of a period. Several parameter names differ from their columns:
    ''' totalExpensasAdicPuntal is stored in TotalExpensaAdicionalAlturaTotal and
    ''' importeAdicionalPorAccion in ImporteGananciasAdicPorAccion. Billing dates, the per-rate tax
    ''' totals and FechaPagoGanancias are not part of the insert; Liquidaciones_U_DatosFacturacion
    ''' and Liquidaciones_U_PagoGanancias fill them later.
    ''' </summary>
    Public Sub Liquidaciones_I(ByVal Periodo As Integer, ByVal fecha As Date, ByVal totalExpensas As Decimal, ByVal totalExpensasAdicEslora As Decimal,
                               ByVal totalExpensasAdicPuntal As Decimal, ByVal totalAlquiler As Decimal, ByVal totalServicios As Decimal,
                               ByVal TotalGastosAdmin As Decimal, ByVal TotalGastosIntermAlq As Decimal, ByVal totalLiquidacion As Decimal,
                               ByVal totalAlquilerAnterior As Decimal, ByVal totalAlquilerAnteriorCalculos As Decimal, ByVal totalGastosOperativos As Decimal, ByVal cantAcciones As Integer,
                               ByVal cantAccionesExpensas As Integer, ByVal cantAccionesAlquileres As Integer, ByVal cantAccionesInversionistas As Integer,
                               ByVal importeAdicionalPorAccion As Decimal, ByVal importeAdicionalPorAccionOtros As Decimal, ByVal ProcesoAlquileres As Boolean, ByVal ProcesoExpensas As Boolean)

        ' The column list and the VALUES list are matched only by position, so a column added to
        ' one list needs a value at the same place in the other, or every later value lands in the
        ' wrong column.
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("INSERT INTO Liquidaciones ")
            .AppendLine("           (PeriodoLiquidacion")
            .AppendLine("           ,FechaLiquidacion")
            .AppendLine("           ,TotalExpensas")
            .AppendLine("           ,TotalExpensaAdicionalEslora")
            .AppendLine("           ,TotalExpensaAdicionalAlturaTotal")
            .AppendLine("           ,TotalAlquiler")
            .AppendLine("           ,TotalServicios")
            .AppendLine("           ,TotalGastosAdmin")
            .AppendLine("           ,TotalGastosIntermAlq")
            .AppendLine("           ,TotalLiquidacion")
            .AppendLine("           ,TotalAlquilerAnterior")
            .AppendLine("           ,TotalAlquilerAnteriorCalculos")
            .AppendLine("           ,TotalGastosOperativos")
            .AppendLine("           ,CantAcciones")
            .AppendLine("           ,CantAccionesExpensas")
            .AppendLine("           ,CantAccionesAlquileres")
            .AppendLine("           ,CantAccionesInversionistas")
            .AppendLine("           ,ImporteGananciasAdicPorAccion")
            .AppendLine("           ,ImporteAdicionalPorAccionOtros")
            .AppendLine("           ,ProcesoAlquileres")
            .AppendLine("           ,ProcesoExpensas")
            .AppendLine(") VALUES ")
            ' Numbers go into the text through ToString with no quotes, so the literal SQL
            ' receives is whatever the current culture prints for each Integer or Decimal.
            .AppendLine(" ( " + Periodo.ToString)
            ' The date is the only quoted value; Comunes.ObtenerFecha turns it into text with the
            ' two flags passed here, and the same call is used for every date literal in the
            ' class.
            .AppendLine(" ,'" + Comunes.ObtenerFecha(fecha, True, False) + "'")
            .AppendLine(" ," + totalExpensas.ToString)
            .AppendLine(" ," + totalExpensasAdicEslora.ToString)
            .AppendLine(" ," + totalExpensasAdicPuntal.ToString)
            .AppendLine(" ," + totalAlquiler.ToString)
            .AppendLine(" ," + totalServicios.ToString)
            .AppendLine(" ," + TotalGastosAdmin.ToString)
            .AppendLine(" ," + TotalGastosIntermAlq.ToString)
            .AppendLine(" ," + totalLiquidacion.ToString)
            .AppendLine(" ," + totalAlquilerAnterior.ToString)
            .AppendLine(" ," + totalAlquilerAnteriorCalculos.ToString)
            .AppendLine(" ," + totalGastosOperativos.ToString)
            .AppendLine(" ," + cantAcciones.ToString)
            .AppendLine(" ," + cantAccionesExpensas.ToString)
            .AppendLine(" ," + cantAccionesAlquileres.ToString)
            .AppendLine(" ," + cantAccionesInversionistas.ToString)
            .AppendLine(" ," + importeAdicionalPorAccion.ToString)
            .AppendLine(" ," + importeAdicionalPorAccionOtros.ToString)
            ' The booleans are not written with ToString; GetStringFromBoolean supplies the
            ' literal used for the ProcesoAlquileres and ProcesoExpensas flags that the period
            ' lookups later test with = 1.
            .AppendLine(" ," + GetStringFromBoolean(ProcesoAlquileres))
            .AppendLine(" ," + GetStringFromBoolean(ProcesoExpensas))
            .AppendLine(")")
        End With
        ' The statement runs locally first and only then goes to Sincroniza_I with the table name.
        ' If Execute throws, the synchronization call is never reached, so both sides get the same
        ' text or neither does.
        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Liquidaciones")
    End Sub
    ''' <summary>
    ''' Rewrites the totals and flags of an existing period. FechaLiquidacion cannot be changed
    ''' here, and the billing dates, tax totals and payment date are left as they are, so this call
    ''' does not undo work done by the two other update methods.
    ''' </summary>
    Public Sub Liquidaciones_U(ByVal Periodo As Integer, ByVal totalExpensas As Decimal, ByVal totalExpensasAdicEslora As Decimal,
                               ByVal totalExpensasAdicPuntal As Decimal, ByVal totalAlquiler As Decimal, ByVal totalServicios As Decimal,
                               ByVal TotalGastosAdmin As Decimal, ByVal TotalGastosIntermAlq As Decimal, ByVal totalLiquidacion As Decimal,
                               ByVal totalAlquilerAnterior As Decimal, ByVal totalAlquilerAnteriorCalculos As Decimal, ByVal totalGastosOperativos As Decimal, ByVal cantAcciones As Integer,
                               ByVal cantAccionesExpensas As Integer, ByVal cantAccionesAlquileres As Integer, ByVal cantAccionesInversionistas As Integer,
                               ByVal importeAdicionalPorAccion As Decimal, ByVal importeAdicionalPorAccionOtros As Decimal, ByVal ProcesoAlquileres As Boolean, ByVal ProcesoExpensas As Boolean)

        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("UPDATE Liquidaciones ")
            ' Each SET line begins with a comma except this first one; a new column must be added
            ' after this line, as another comma-led line.
            .AppendLine("   SET TotalExpensas = " + totalExpensas.ToString)
            .AppendLine("     , TotalExpensaAdicionalEslora = " + totalExpensasAdicEslora.ToString)
            .AppendLine("     , TotalExpensaAdicionalAlturaTotal = " + totalExpensasAdicPuntal.ToString)
            .AppendLine("     , TotalAlquiler = " + totalAlquiler.ToString)
            .AppendLine("     , TotalServicios = " + totalServicios.ToString)
            .AppendLine("     , TotalGastosAdmin = " + TotalGastosAdmin.ToString)
            .AppendLine("     , TotalGastosIntermAlq = " + TotalGastosIntermAlq.ToString)
            .AppendLine("     , TotalLiquidacion = " + totalLiquidacion.ToString)
            .AppendLine("     , TotalAlquilerAnterior = " + totalAlquilerAnterior.ToString)
            .AppendLine("     , TotalAlquilerAnteriorCalculos = " + totalAlquilerAnteriorCalculos.ToString)
            .AppendLine("     , TotalGastosOperativos = " + totalGastosOperativos.ToString)
            .AppendLine("     , CantAcciones = " + cantAcciones.ToString)
            .AppendLine("     , CantAccionesExpensas = " + cantAccionesExpensas.ToString)
            .AppendLine("     , CantAccionesAlquileres = " + cantAccionesAlquileres.ToString)
            .AppendLine("     , CantAccionesInversionistas = " + cantAccionesInversionistas.ToString)
            .AppendLine("     , ImporteGananciasAdicPorAccion = " + importeAdicionalPorAccion.ToString)
            .AppendLine("     , ImporteAdicionalPorAccionOtros = " + importeAdicionalPorAccionOtros.ToString)
            .AppendLine("     , ProcesoAlquileres = " + GetStringFromBoolean(ProcesoAlquileres))
            .AppendLine("     , ProcesoExpensas = " + GetStringFromBoolean(ProcesoExpensas))
            ' The period is the only key. If no row has this period the statement changes nothing,
            ' and the SQL itself raises no error for that case.
            .AppendLine(" WHERE PeriodoLiquidacion = " + Periodo.ToString)
        End With
        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Liquidaciones")
    End Sub
    ''' <summary>
    ''' Removes only the header row of the given period; this method touches no other table, so rows
    ''' in Cargos or the snapshot tables for the same period stay where they are.
    ''' </summary>
    Public Sub Liquidaciones_D(ByVal Periodo As Integer)

        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("DELETE FROM Liquidaciones ")
            .AppendLine(" WHERE PeriodoLiquidacion = " + Periodo.ToString)
        End With
        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Liquidaciones")
    End Sub
    ''' <summary>
    ''' Records or clears billing data for a period. A date later than 1900-01-01 counts as given
    ''' and is written with the seven totals; any other date clears them to NULL. tipoLiquidacion
    ''' picks the date column: Nothing writes both FechaFacturado and FechaFacturadoExpensas,
    ''' Alquiler writes only FechaFacturado, Expensas writes only FechaFacturadoExpensas.
    ''' </summary>
    Public Sub Liquidaciones_U_DatosFacturacion(ByVal Periodo As Integer, ByVal fecha As Date, ByVal TotalGastosNoGravado As Decimal, ByVal TotalGastosIVA105 As Decimal, ByVal TotalGastosNeto105 As Decimal, ByVal TotalGastosIVA210 As Decimal, ByVal TotalGastosNeto210 As Decimal, ByVal TotalGastosIVA270 As Decimal, ByVal TotalGastosNeto270 As Decimal, ByVal tipoLiquidacion As Nullable(Of LiquidacionCysaBex.TipoLiquidacion))
        Dim stb As New StringBuilder("")
        With stb
            ' The builder is new and empty already; resetting Length only matters if this block is
            ' ever moved after other appends.
            .Length = 0
            .AppendLine("UPDATE Liquidaciones")
            ' 1900-01-01 works as a "no date" marker: that day itself, Date.MinValue and anything
            ' earlier all take the NULL branch below.
            If fecha > Date.Parse("1900-01-01") Then
                ' The SET keyword comes from exactly one of these branches; the total lines that
                ' follow start with a comma and depend on that SET already being in the text.
                If tipoLiquidacion Is Nothing Then
                    .AppendLine("   SET FechaFacturado = '" + Comunes.ObtenerFecha(fecha, True, False) + "'")
                    .AppendLine("      ,FechaFacturadoExpensas = '" + Comunes.ObtenerFecha(fecha, True, False) + "'")
                ElseIf tipoLiquidacion.Value = LiquidacionCysaBex.TipoLiquidacion.Alquiler Then
                    .AppendLine("   SET FechaFacturado = '" + Comunes.ObtenerFecha(fecha, True, False) + "'")
                ElseIf tipoLiquidacion.Value = LiquidacionCysaBex.TipoLiquidacion.Expensas Then
                    .AppendLine("   SET FechaFacturadoExpensas = '" + Comunes.ObtenerFecha(fecha, True, False) + "'")
                End If
                ' The seven totals are written as plain numbers whatever tipoLiquidacion is, so
                ' billing either type overwrites the totals stored by the other type for the same
                ' period.
                .AppendLine("      ,TotalGastosNoGravado = " + TotalGastosNoGravado.ToString)
                .AppendLine("      ,TotalGastosIVA105 = " + TotalGastosIVA105.ToString)
                .AppendLine("      ,TotalGastosNeto105 = " + TotalGastosNeto105.ToString)
                .AppendLine("      ,TotalGastosIVA210 = " + TotalGastosIVA210.ToString)
                .AppendLine("      ,TotalGastosNeto210 = " + TotalGastosNeto210.ToString)
                .AppendLine("      ,TotalGastosIVA270 = " + TotalGastosIVA270.ToString)
                .AppendLine("      ,TotalGastosNeto270 = " + TotalGastosNeto270.ToString)
            Else
                If tipoLiquidacion Is Nothing Then
                    ' In the clearing branch the seven totals are set to NULL too, so clearing the
                    ' date of one type also empties totals that were written while billing the
                    ' other type.
                    .AppendLine("   SET FechaFacturado = NULL")
                    .AppendLine("      ,FechaFacturadoExpensas = NULL")
                ElseIf tipoLiquidacion.Value = LiquidacionCysaBex.TipoLiquidacion.Alquiler Then
                    .AppendLine("   SET FechaFacturado = NULL")
                ElseIf tipoLiquidacion.Value = LiquidacionCysaBex.TipoLiquidacion.Expensas Then
                    .AppendLine("   SET FechaFacturadoExpensas = NULL")
                End If
                .AppendLine("      ,TotalGastosNoGravado = NULL")
                .AppendLine("      ,TotalGastosIVA105 = NULL")
                .AppendLine("      ,TotalGastosNeto105 = NULL")
                .AppendLine("      ,TotalGastosIVA210 = NULL")
                .AppendLine("      ,TotalGastosNeto210 = NULL")
                .AppendLine("      ,TotalGastosIVA270 = NULL")
                .AppendLine("      ,TotalGastosNeto270 = NULL")
            End If
            .AppendLine(" WHERE PeriodoLiquidacion = " + Periodo.ToString)

        End With
        ' Unlike the insert, update and delete methods, this update is only executed and is not
        ' passed to Sincroniza_I.
        Execute(stb.ToString())
    End Sub
    ''' <summary>
    ''' Writes the shared SELECT list over every Liquidaciones column with alias L, without WHERE or
    ''' ORDER BY. It clears the builder first, so callers must call it before appending their own
    ''' clauses; anything appended earlier is lost.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT L.PeriodoLiquidacion")
            .AppendLine("      ,L.FechaLiquidacion")
            .AppendLine("      ,L.TotalExpensas")
            .AppendLine("      ,L.TotalExpensaAdicionalEslora")
            .AppendLine("      ,L.TotalExpensaAdicionalAlturaTotal")
            .AppendLine("      ,L.TotalAlquiler")
            .AppendLine("      ,L.TotalServicios")
            .AppendLine("      ,L.TotalGastosAdmin")
            .AppendLine("      ,L.TotalGastosIntermAlq")
            .AppendLine("      ,L.TotalLiquidacion")
            .AppendLine("      ,L.FechaFacturado")
            .AppendLine("      ,L.FechaFacturadoExpensas")
            .AppendLine("      ,L.TotalAlquilerAnterior")
            .AppendLine("      ,L.TotalAlquilerAnteriorCalculos")
            .AppendLine("      ,L.TotalGastosOperativos")
            .AppendLine("      ,L.CantAcciones")
            .AppendLine("      ,L.CantAccionesExpensas")
            .AppendLine("      ,L.CantAccionesAlquileres")
            .AppendLine("      ,L.CantAccionesInversionistas")
            .AppendLine("      ,L.FechaPagoGanancias")
            .AppendLine("      ,L.ImporteGananciasAdicPorAccion")
            .AppendLine("      ,L.ImporteAdicionalPorAccionOtros")
            .AppendLine("      ,L.TotalGastosNoGravado")
            .AppendLine("      ,L.TotalGastosIVA105")
            .AppendLine("      ,L.TotalGastosNeto105")
            .AppendLine("      ,L.TotalGastosIVA210")
            .AppendLine("      ,L.TotalGastosNeto210")
            .AppendLine("      ,L.TotalGastosIVA270")
            .AppendLine("      ,L.TotalGastosNeto270")
            .AppendLine("      ,L.ProcesoAlquileres")
            .AppendLine("      ,L.ProcesoExpensas")
            .AppendLine("  FROM Liquidaciones L")
        End With
    End Sub
    ''' <summary>
    ''' All periods, oldest first; the ordering is by the integer period, which for year-and-month
    ''' values is also chronological order.
    ''' </summary>
    Public Function Liquidaciones_GA() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" ORDER BY L.PeriodoLiquidacion")
        End With
        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Exact period match; a period with no row gives an empty table rather than an error.
    ''' </summary>
    Public Function Liquidaciones_G1(ByVal PeriodoLiquidacion As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE L.PeriodoLiquidacion = " + PeriodoLiquidacion.ToString)
        End With
        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Generic search over any Liquidaciones column. The column name is wrapped in brackets with
    ''' each ] doubled and null turned into an empty name, so "a]b" becomes L.[a]]b]. The value has
    ''' each quote doubled and is wrapped in %...%, so "a'b" becomes LIKE '%a''b%' and matches any
    ''' text containing it.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = "L.[" + If(columna, String.Empty).Replace("]", "]]") + "]"

        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            ' Only the quote is escaped, so % and _ typed in valor keep their LIKE wildcard
            ' meaning; the comparison also applies to numeric and date columns through SQL
            ' Server's implicit conversion to text.
            .AppendLine(" WHERE " + columna + " LIKE '%" + If(valor, String.Empty).Replace("'", "''") + "%'")
        End With
        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Deletes the newest period flagged for rentals, not the newest period overall. Passing the
    ''' enum value directly binds to the non-nullable overload of GetUltimoPeriodoLiquidacion, which
    ''' filters on ProcesoAlquileres = 1.
    ''' </summary>
    Public Sub Liquidaciones_D_Ultima()
        Dim Periodo = GetUltimoPeriodoLiquidacion(LiquidacionCysaBex.TipoLiquidacion.Alquiler)

        If Not IsNothing(Periodo) Then
            Dim stb As New StringBuilder("")
            With stb
                .AppendLine("DELETE FROM Liquidaciones ")
                .AppendLine(" WHERE PeriodoLiquidacion = " + Periodo.ToString)
            End With
            ' The same delete text is executed and then synchronized, in the same order as
            ' Liquidaciones_D.
            Execute(stb.ToString())
            Sincroniza_I(stb.ToString(), "Liquidaciones")
        End If
    End Sub

    ''' <summary>
    ''' Newest period, optionally restricted by type. Nothing searches every row; Alquiler requires
    ''' ProcesoAlquileres = 1; any other value, not only Expensas, requires ProcesoExpensas = 1.
    ''' With periods 202312 and 202401 both flagged for rentals, Alquiler returns 202401.
    ''' </summary>
    Public Function GetUltimoPeriodoLiquidacion(ByVal tipo As Nullable(Of LiquidacionCysaBex.TipoLiquidacion)) As Integer
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("SELECT MAX(PeriodoLiquidacion) maximo FROM Liquidaciones")
            If tipo Is Nothing Then
            Else
                If tipo.Value = LiquidacionCysaBex.TipoLiquidacion.Alquiler Then
                    .AppendLine(" WHERE ProcesoAlquileres = 1")
                Else
                    .AppendLine(" WHERE ProcesoExpensas = 1")
                End If
            End If

        End With
        Dim dt As DataTable = GetDataTable(stb.ToString)
        ' MAX without GROUP BY returns exactly one row even when nothing matches, so Rows(0)
        ' exists; its value is then DBNull, whose ToString is empty, and the method returns 0 as
        ' the "no period" result.
        If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            GetUltimoPeriodoLiquidacion = Integer.Parse(dt.Rows(0)("maximo").ToString)
        Else
            GetUltimoPeriodoLiquidacion = 0
        End If
    End Function
    ''' <summary>
    ''' Same lookup for a non-nullable type: Alquiler tests ProcesoAlquileres, every other value
    ''' tests ProcesoExpensas, and there is no unfiltered case. Liquidaciones_D_Ultima and
    ''' GetProximoPeriodoLiquidacion use this overload.
    ''' </summary>
    Public Function GetUltimoPeriodoLiquidacion(ByVal tipo As LiquidacionCysaBex.TipoLiquidacion) As Integer
        Dim stb As New StringBuilder("")
        With stb
            If tipo.Equals(LiquidacionCysaBex.TipoLiquidacion.Alquiler) Then
                .AppendLine("SELECT MAX(PeriodoLiquidacion) maximo FROM Liquidaciones WHERE ProcesoAlquileres = 1")
            Else
                .AppendLine("SELECT MAX(PeriodoLiquidacion) maximo FROM Liquidaciones WHERE ProcesoExpensas = 1")
            End If
        End With
        Dim dt As DataTable = GetDataTable(stb.ToString)
        If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            GetUltimoPeriodoLiquidacion = Integer.Parse(dt.Rows(0)("maximo").ToString)
        Else
            GetUltimoPeriodoLiquidacion = 0
        End If
    End Function
    ''' <summary>
    ''' Next period after the newest rental period, with year rollover. 0 (no rental period yet)
    ''' gives 201301. Otherwise one is added; 202405 becomes 202406, while 202412 becomes 202413,
    ''' whose last two digits "13" trigger the rollover, so the year 2024 plus one and "01" give
    ''' 202501. The text handling assumes a six-digit year-and-month value.
    ''' </summary>
    Public Function GetProximoPeriodoLiquidacion() As Integer
        Dim resp As Integer = GetUltimoPeriodoLiquidacion(LiquidacionCysaBex.TipoLiquidacion.Alquiler)
        Dim salida As String = resp.ToString
        If resp = 0 Then
            salida = "201301"
        Else
            resp = resp + 1
            If Right(resp.ToString, 2) = "13" Then
                ' Left takes the four-digit year from the incremented value; it is not affected by
                ' the increment, because only the month part can reach 13.
                salida = CType(Integer.Parse(Left(resp.ToString, 4)) + 1, String) + "01"
            Else
                salida = resp.ToString
            End If
        End If

        Return Integer.Parse(salida)
    End Function
    ''' <summary>
    ''' Returns the rows of a period so the caller can test Rows.Count. Nothing applies no flag
    ''' filter; Alquiler adds ProcesoAlquileres = 1 and Expensas adds ProcesoExpensas = 1; a value
    ''' that is neither adds no filter either.
    ''' </summary>
    Public Function GetFechaLiqExiste(ByVal Periodo As Integer, ByVal tipo As Nullable(Of LiquidacionCysaBex.TipoLiquidacion)) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            .AppendLine("SELECT PeriodoLiquidacion FROM Liquidaciones ")
            .AppendLine(" WHERE PeriodoLiquidacion = " + Periodo.ToString)
            If Not tipo Is Nothing Then
                If tipo = LiquidacionCysaBex.TipoLiquidacion.Alquiler Then
                    .AppendLine(" AND ProcesoAlquileres = 1")
                ElseIf tipo = LiquidacionCysaBex.TipoLiquidacion.Expensas Then
                    .AppendLine(" AND ProcesoExpensas = 1")
                End If
            End If
        End With

        Return GetDataTable(stb.ToString())
    End Function
    ''' <summary>
    ''' Candidate charges per bed, as a UNION of two SELECTs over CamasClientes: links where the
    ''' client uses a boat and the client's category pays rent, and links marked for charges on beds
    ''' used in charges. Amounts come from the bed category, and services pending up to fechaHasta
    ''' are added per boat. Result columns are fixed by the first SELECT and matched by position in
    ''' the second.
    ''' </summary>
    Public Function GetNuevaLiquidacionPorCama(ByVal fechaHasta As Date) As DataTable
        Dim PM As New Brivitia.SqlServer.Parametros(_da)

        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            ' The whole union sits in parentheses so that the ORDER BY at the end applies to the
            ' combined result; its column names are resolved against the first SELECT's list.
            .AppendLine("(")

            'Busco las embarcaciones
            .AppendLine("SELECT C.IdCliente")
            ' The same client, boat and bed columns are repeated in the second SELECT in the same
            ' order; both lists must stay aligned item by item for the UNION to line them up.
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("      ,E.IdEmbarcacion")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,CM.IdCama")
            .AppendLine("      ,CM.CodigoCama")
            .AppendLine("      ,CCM.NombreCategoriaCama")
            ' Every rent and fee amount is multiplied by a courtesy factor: 0 when the boat has
            ' UtilizaCamaDeCortesia = 'True', otherwise 1. With no boat on the bed the LEFT JOIN
            ' leaves that flag NULL, the CASE falls to ELSE and the full amount applies; for
            ' example expensas 100 with pagaExpensas 1 give 100, or 0 for a courtesy boat.
            .AppendLine("      ,CONVERT(DECIMAL (10,2), CCM.ImporteExpensas*CAT.pagaExpensas*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)) AS ImporteExpensas")
            ' The boat's surcharges default to 0 through ISNULL, so a bed without a boat still
            ' gets a numeric value rather than NULL.
            .AppendLine("      ,ISNULL(E.ImporteAdicionalEslora, 0)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteExpensaAdicionalEslora")
            .AppendLine("      ,ISNULL(E.ImporteAdicionalAlturaTotal, 0)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,CONVERT(DECIMAL (10,2), ISNULL(CCM.ImporteAlquiler, 0)*CAT.pagaAlquiler*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)) AS ImporteAlquiler")
            ' Services are not multiplied by the courtesy factor, so a courtesy boat still owes
            ' its pending services.
            .AppendLine("      ,ISNULL(S.ImporteServicios, 0) AS ImporteServicios")
            .AppendLine("      ,(CCM.ImporteGastosAdmin)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteGastosAdmin")
            .AppendLine("      ,CCM.ImporteGastosIntermAlq*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteGastosIntermAlq")
            ' Total per row: (expensas × pagaExpensas + length surcharge + height surcharge +
            ' alquiler × pagaAlquiler + admin + intermediation) × courtesy factor + services. With
            ' 100, 10, 0, 50, 5 and 3, factor 1 and services 20 the total is 188; for a courtesy
            ' boat it is 20. The parts are not converted to DECIMAL(10,2) here, so the total can
            ' carry more decimals than the rounded columns.
            .AppendLine("      ,((CCM.ImporteExpensas*CAT.PagaExpensas)+ISNULL(E.ImporteAdicionalEslora,0)+ISNULL(E.ImporteAdicionalAlturaTotal,0)+(ISNULL(CCM.ImporteAlquiler, 0)*CAT.PagaAlquiler)+CCM.ImporteGastosAdmin+CCM.ImporteGastosIntermAlq)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)+ISNULL(S.ImporteServicios, 0) AS ImporteTotal")
            .AppendLine("      ,CAT.PagaAlquiler")
            .AppendLine("      ,CCM.PorcDescAlquiler as PorcDescCategoria")
            ' These discount columns and their periods are fixed at 0, so rows from this query
            ' carry no boat-level discount; bed rent and its validity periods come from Camas
            ' instead.
            .AppendLine("      ,0 AS PorcDescEmbarcacion")
            .AppendLine("      ,0 AS PeriodoDesdeDescAlquiler")
            .AppendLine("      ,0 AS PeriodoHastaDescAlquiler")
            .AppendLine("      ,CM.ImporteAlquiler AS ImporteAlquilerEmbarcacion")
            .AppendLine("      ,CM.PeriodoDesdeImpAlquiler AS PeriodoDesdeImpAlquiler")
            .AppendLine("      ,CM.PeriodoHastaImpAlquiler AS PeriodoHastaImpAlquiler")
            .AppendLine("      ,E.UtilizaCamaDeCortesia")
            .AppendLine("      ,NULL AS FechaRecepcion")
            .AppendLine("      ,0 AS PorcDescExpensas")
            .AppendLine("      ,0 AS PeriodoDesdeDescExpensas")
            .AppendLine("      ,0 AS PeriodoHastaDescExpensas")
            .AppendLine("      ,0 AS PorcDescExtra")
            .AppendLine("      ,0 AS PeriodoDesdeDescExtra")
            .AppendLine("      ,0 AS PeriodoHastaDescExtra")
            ' Each row counts as one share and as a non-investor, whatever the client holds.
            .AppendLine("      ,1 AS CantAcciones")
            .AppendLine("      ,'N' AS EsInversionista")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,CAT.IdCategoria")
            .AppendLine("      ,CE.IdCategoriaEmbarcacion")
            .AppendLine("  FROM CamasClientes AS CC")
            .AppendLine(" INNER JOIN Clientes AS C ON C.IdCliente = CC.IdCliente")
            .AppendLine(" INNER JOIN Categorias AS CAT ON CAT.IdCategoria = C.IdCategoria")
            .AppendLine(" INNER JOIN Camas AS CM ON CM.IdCama = CC.IdCama")
            .AppendLine(" INNER JOIN CategoriasCamas AS CCM ON CCM.IdCategoriaCama = CM.IdCategoriaCama")
            .AppendLine("  LEFT JOIN Embarcaciones AS E ON E.IdCama = CC.IdCama")
            .AppendLine("  LEFT JOIN CategoriasEmbarcaciones AS CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            ' Pending services: movements not yet assigned to a period (PeriodoLiquidacion IS
            ' NULL) dated up to fechaHasta, summed per boat. Boats with no such movements get no
            ' row here and ISNULL turns the missing sum into 0.
            .AppendLine("  LEFT JOIN (SELECT IdEmbarcacion, SUM(ImporteTotal) AS ImporteServicios")
            .AppendLine("               FROM MovimientosServicios MS")
            ' AppendFormat does not end the line, so the GROUP BY text appended next continues on
            ' the same line; the leading spaces of that next line are what keep the SQL words
            ' apart.
            .AppendFormat("              WHERE PeriodoLiquidacion IS NULL AND Fecha <= '{0:yyyyMMdd HH:mm:ss}'", fechaHasta)
            .AppendLine("              GROUP BY IdEmbarcacion) S ON S.IdEmbarcacion = E.IdEmbarcacion")
            ' First branch: the link names the boat user and the client's category must pay rent.
            .AppendLine(" WHERE CC.UsuarioEmbarcacion = 1")
            .AppendLine("   AND CAT.PagaAlquiler = 1")

            'Busco las camas
            .AppendLine(" UNION ")
            ' Second branch of the UNION. Because it repeats the first SELECT except for
            ' FechaRecepcion, a link that meets both WHERE clauses produces two rows that the
            ' UNION cannot merge, one with NULL and one with the date text.
            .AppendLine("SELECT C.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("      ,E.IdEmbarcacion")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,CM.IdCama")
            .AppendLine("      ,CM.CodigoCama")
            .AppendLine("      ,CCM.NombreCategoriaCama")
            .AppendLine("      ,CONVERT(DECIMAL (10,2), CCM.ImporteExpensas*CAT.pagaExpensas*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)) AS ImporteExpensas")
            .AppendLine("      ,ISNULL(E.ImporteAdicionalEslora, 0)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteExpensaAdicionalEslora")
            .AppendLine("      ,ISNULL(E.ImporteAdicionalAlturaTotal, 0)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,CONVERT(DECIMAL (10,2), ISNULL(CCM.ImporteAlquiler, 0)*CAT.pagaAlquiler*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)) AS ImporteAlquiler")
            .AppendLine("      ,ISNULL(S.ImporteServicios, 0) AS ImporteServicios")
            .AppendLine("      ,(CCM.ImporteGastosAdmin)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteGastosAdmin")
            .AppendLine("      ,CCM.ImporteGastosIntermAlq*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteGastosIntermAlq")
            .AppendLine("      ,((CCM.ImporteExpensas*CAT.PagaExpensas)+ISNULL(E.ImporteAdicionalEslora,0)+ISNULL(E.ImporteAdicionalAlturaTotal,0)+(ISNULL(CCM.ImporteAlquiler, 0)*CAT.PagaAlquiler)+CCM.ImporteGastosAdmin+CCM.ImporteGastosIntermAlq)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)+ISNULL(S.ImporteServicios, 0) AS ImporteTotal")
            .AppendLine("      ,CAT.PagaAlquiler")
            .AppendLine("      ,CCM.PorcDescAlquiler as PorcDescCategoria")
            .AppendLine("      ,0 AS PorcDescEmbarcacion")
            .AppendLine("      ,0 AS PeriodoDesdeDescAlquiler")
            .AppendLine("      ,0 AS PeriodoHastaDescAlquiler")
            .AppendLine("      ,CM.ImporteAlquiler AS ImporteAlquilerEmbarcacion")
            .AppendLine("      ,CM.PeriodoDesdeImpAlquiler AS PeriodoDesdeImpAlquiler")
            .AppendLine("      ,CM.PeriodoHastaImpAlquiler AS PeriodoHastaImpAlquiler")
            .AppendLine("      ,E.UtilizaCamaDeCortesia")
            ' FechaRecepcion is fechaHasta printed with the default Date format of the current
            ' culture and quoted; since AppendFormat does not end the line, the following ",0 AS
            ' PorcDescExpensas" shares the line, which is valid SQL.
            .AppendFormat("      ,'{0}' AS FechaRecepcion", fechaHasta)
            .AppendLine("      ,0 AS PorcDescExpensas")
            .AppendLine("      ,0 AS PeriodoDesdeDescExpensas")
            .AppendLine("      ,0 AS PeriodoHastaDescExpensas")
            .AppendLine("      ,0 AS PorcDescExtra")
            .AppendLine("      ,0 AS PeriodoDesdeDescExtra")
            .AppendLine("      ,0 AS PeriodoHastaDescExtra")
            .AppendLine("      ,1 AS CantAcciones")
            .AppendLine("      ,'N' AS EsInversionista")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,CAT.IdCategoria")
            .AppendLine("      ,CE.IdCategoriaEmbarcacion")
            .AppendLine("  FROM CamasClientes AS CC")
            .AppendLine(" INNER JOIN Clientes AS C ON C.IdCliente = CC.IdCliente")
            .AppendLine(" INNER JOIN Categorias AS CAT ON CAT.IdCategoria = C.IdCategoria")
            .AppendLine(" INNER JOIN Camas AS CM ON CM.IdCama = CC.IdCama")
            .AppendLine(" INNER JOIN CategoriasCamas AS CCM ON CCM.IdCategoriaCama = CM.IdCategoriaCama")
            .AppendLine("  LEFT JOIN Embarcaciones AS E ON E.IdCama = CC.IdCama")
            .AppendLine("  LEFT JOIN CategoriasEmbarcaciones AS CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            .AppendLine("  LEFT JOIN (SELECT IdEmbarcacion, SUM(ImporteTotal) AS ImporteServicios")
            .AppendLine("               FROM MovimientosServicios MS")
            .AppendFormat("              WHERE PeriodoLiquidacion IS NULL AND Fecha <= '{0:yyyyMMdd HH:mm:ss}'", fechaHasta)
            .AppendLine("              GROUP BY IdEmbarcacion) S ON S.IdEmbarcacion = E.IdEmbarcacion")
            ' Second branch: links flagged for charges, on beds flagged as used in charges,
            ' regardless of whether the category pays rent.
            .AppendLine(" WHERE CC.Cargos = 1")
            .AppendLine("   AND CM.SeUtilizaEnCargos = 1")
            .AppendLine(")")
            .AppendLine("ORDER BY NombreCliente, NombreEmbarcacion")

        End With

        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Candidate charges for a new liquidation: one row per responsible boat link, then one row per
    ''' investor client, joined with UNION ALL so nothing is merged. With tipoLiquidacion Expensas
    ''' both parts read the Liquidaciones* snapshot tables for the given period and type 'E';
    ''' Nothing or any other value reads the live tables and ignores periodo. Services pending up to
    ''' fechaHasta are added per boat.
    ''' </summary>
    Public Function GetNuevaLiquidacion(ByVal fechaHasta As Date, ByVal periodo As Integer, ByVal tipoLiquidacion As Nullable(Of LiquidacionCysaBex.TipoLiquidacion)) As DataTable
        Dim PM As New Brivitia.SqlServer.Parametros(_da)

        Dim stb As New StringBuilder
        With stb
            'Busco las embarcaciones
            .AppendLine("SELECT EC.IdCliente")
            ' Result columns are named by this first SELECT; the investor SELECT below must keep
            ' the same number and order of items, since UNION ALL matches them by position and its
            ' aliases are ignored.
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("      ,EC.IdEmbarcacion")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            ' Amounts come from the boat category (CE), not from the bed category used in
            ' GetNuevaLiquidacionPorCama, and use the same courtesy factor: 0 for
            ' UtilizaCamaDeCortesia = 'True', else 1. Expensas and rent are cast to DECIMAL(10,2).
            .AppendLine("      ,CAST(CE.ImporteExpensas*CAT.pagaExpensas*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS DECIMAL (10,2)) AS ImporteExpensas")
            ' These surcharges have no ISNULL, so a boat with a NULL surcharge gets NULL here and
            ' a NULL ImporteTotal.
            .AppendLine("      ,E.ImporteAdicionalEslora*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteExpensaAdicionalEslora")
            .AppendLine("      ,E.ImporteAdicionalAlturaTotal*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,CAST(CE.ImporteAlquiler*CAT.pagaAlquiler*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS DECIMAL (10,2)) AS ImporteAlquiler")
            .AppendLine("      ,ISNULL(S.ImporteServicios, 0) AS ImporteServicios")
            .AppendLine("      ,(CE.ImporteGastosAdmin)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteGastosAdmin")
            .AppendLine("      ,CE.ImporteGastosIntermAlq*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteGastosIntermAlq")
            .AppendLine("      ,((CE.ImporteExpensas*CAT.PagaExpensas)+E.ImporteAdicionalEslora+E.ImporteAdicionalAlturaTotal+(CE.ImporteAlquiler*CAT.PagaAlquiler)+CE.ImporteGastosAdmin+CE.ImporteGastosIntermAlq)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)+ISNULL(S.ImporteServicios, 0) AS ImporteTotal")
            .AppendLine("      ,CAT.pagaAlquiler")
            .AppendLine("      ,CE.PorcDescAlquiler as PorcDescCategoria")
            .AppendLine("      ,E.PorcDescAlquiler as PorcDescEmbarcacion")
            .AppendLine("      ,E.PeriodoDesdeDescAlquiler")
            .AppendLine("      ,E.PeriodoHastaDescAlquiler")
            .AppendLine("      ,E.ImporteAlquiler AS ImporteAlquilerEmbarcacion")
            .AppendLine("      ,E.PeriodoDesdeImpAlquiler")
            .AppendLine("      ,E.PeriodoHastaImpAlquiler")
            .AppendLine("      ,E.UtilizaCamaDeCortesia")
            .AppendLine("      ,E.FechaRecepcion")
            .AppendLine("      ,E.PorcDescExpensas")
            .AppendLine("      ,E.PeriodoDesdeDescExpensas")
            .AppendLine("      ,E.PeriodoHastaDescExpensas")
            .AppendLine("      ,E.PorcDescExtra")
            .AppendLine("      ,E.PeriodoDesdeDescExtra")
            .AppendLine("      ,E.PeriodoHastaDescExtra")
            .AppendLine("      ,1 AS CantAcciones")
            ' Boat rows have occupancy 1 and one share; investor rows below use their
            ' SaldoAcciones for both.
            .AppendLine("      ,CONVERT(decimal(7,2), 1) AS TasaOcupacion")
            ' CC here is CategoriasCamas, not the CamasClientes alias of the bed query. A boat on
            ' a bed whose category Largo is 22 counts as 1 in SaldoCantidad22, any other length as
            ' 1 in SaldoCantidadOtros; without a bed Largo is NULL, the CASE falls to ELSE and the
            ' boat counts as Otros.
            .AppendLine("      ,CASE WHEN CC.Largo = 22 THEN 1 ELSE 0 END AS SaldoCantidad22")
            .AppendLine("      ,CASE WHEN CC.Largo = 22 THEN 0 ELSE 1 END AS SaldoCantidadOtros")
            .AppendLine("      ,'N' AS EsInversionista")
            .AppendLine("      ,CE.ExpensasRelacionCategoria")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,CAT.IdCategoria")
            .AppendLine("      ,CE.IdCategoriaEmbarcacion")
            .AppendLine("      ,NULL LargoAccion")

            ' The snapshot tables are joined by id only; the period and type are pinned in the
            ' WHERE clause further down, which is what stops rows of other periods from joining.
            If Not tipoLiquidacion Is Nothing AndAlso tipoLiquidacion = LiquidacionCysaBex.TipoLiquidacion.Expensas Then
                .AppendLine("  FROM LiquidacionesEmbarcacionesClientes EC")
                .AppendLine("  LEFT JOIN LiquidacionesClientes C ON C.IdCliente = EC.IdCliente")
                .AppendLine("  LEFT JOIN LiquidacionesEmbarcaciones E ON E.IdEmbarcacion = EC.IdEmbarcacion")
            Else
                .AppendLine("  FROM EmbarcacionesClientes EC")
                .AppendLine("  LEFT JOIN Clientes C ON C.IdCliente = EC.IdCliente")
                .AppendLine("  LEFT JOIN Embarcaciones E ON E.IdEmbarcacion = EC.IdEmbarcacion")
            End If
            .AppendLine("  LEFT JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.idCategoria")
            .AppendLine("  LEFT JOIN Camas AS CM ON CM.IdCama = E.IdCama")
            .AppendLine("  LEFT JOIN CategoriasCamas AS CC ON CC.IdCategoriaCama = CM.IdCategoriaCama")
            ' Pending services join on the link's boat id, so each responsible link of a boat
            ' receives the full service sum.
            .AppendLine("  LEFT OUTER JOIN (SELECT IdEmbarcacion, SUM(ImporteTotal) AS ImporteServicios")
            .AppendLine("            FROM MovimientosServicios MS")
            .AppendLine("            WHERE PeriodoLiquidacion IS NULL AND Fecha <= '" & Comunes.ObtenerFecha(fechaHasta, True, False) & "'")
            .AppendLine("            GROUP BY IdEmbarcacion) S ON S.IdEmbarcacion = EC.IdEmbarcacion")
            ' Only links of Tipo 'T' flagged as responsible for charges take part; a boat with
            ' more than one such link appears once per link.
            .AppendLine("  WHERE EC.Tipo = 'T'")
            .AppendLine("    AND EC.ResponsableCargos = 'True'")
            ' The situation is matched by enum member name, so renaming
            ' Embarcacion.Situaciones.ALTA changes the text being searched for.
            .AppendLine("    AND E.Situacion = '" + Embarcacion.Situaciones.ALTA.ToString + "'")
            ' A category that pays neither expensas nor rent is excluded, even if the boat has
            ' pending services.
            .AppendLine("    AND (CAT.PagaExpensas = 'True' OR CAT.PagaAlquiler = 'True')")
            ' Same total as the ImporteTotal column, required to be above zero. A courtesy boat
            ' with no services totals 0 and is dropped; with services of 20 it stays. A total that
            ' comes out NULL fails the comparison and drops the row too.
            .AppendLine("    AND ((CE.ImporteExpensas*CAT.PagaExpensas)+E.ImporteAdicionalEslora+E.ImporteAdicionalAlturaTotal+(CE.ImporteAlquiler*CAT.PagaAlquiler)+CE.ImporteGastosAdmin+CE.ImporteGastosIntermAlq)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)+ISNULL(S.ImporteServicios, 0) > 0")
            ' Inactive clients are excluded. In snapshot mode this tests the Activo value stored
            ' in the snapshot, not the live client.
            .AppendLine("    AND C.Activo = 'True'")

            ' Snapshot mode pins the link, client and boat rows to the requested period and type
            ' 'E'. Because these tests sit in WHERE, rows where the LEFT JOIN found nothing are
            ' removed as well.
            If Not tipoLiquidacion Is Nothing AndAlso tipoLiquidacion = LiquidacionCysaBex.TipoLiquidacion.Expensas Then
                .AppendLine("    AND EC.PeriodoLiquidacion = " & periodo.ToString)
                .AppendLine("    AND EC.TipoLiquidacion = 'E'")
                .AppendLine("    AND C.PeriodoLiquidacion = " & periodo.ToString)
                .AppendLine("    AND C.TipoLiquidacion = 'E'")
                .AppendLine("    AND E.PeriodoLiquidacion = " & periodo.ToString)
                .AppendLine("    AND E.TipoLiquidacion = 'E'")

            End If

            'Busco los Inversionistas
            .AppendLine("UNION ALL")
            ' Investor part: one row per client with shares, with zeros or NULL where boat data
            ' would be. The item at the ImporteGastosAdmin position carries the alias
            ' ImporteTotal, but UNION ALL places it by position, so in the result it fills
            ' ImporteGastosAdmin.
            .AppendLine("SELECT C.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            ' The category shown is the investor category linked through
            ' CAT.IdCategoriaInversionista when one exists, otherwise the client's own category;
            ' IdCategoria below follows the same rule.
            .AppendLine("      ,ISNULL(CAT1.NombreCategoria, CAT.NombreCategoria)")
            .AppendLine("      ,0 AS IdEmbarcacion")
            .AppendLine("      ,0 AS CodigoEmbarcacion")
            .AppendLine("      ,NULL AS NombreEmbarcacion")
            .AppendLine("      ,NULL AS NombreCategoriaEmbarcacion")
            .AppendLine("      ,0 AS ImporteExpensas")
            .AppendLine("      ,0 AS ImporteExpensaAdicionalEslora")
            .AppendLine("      ,0 AS ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,0 AS ImporteAlquiler")
            .AppendLine("      ,0 AS ImporteServicios")
            ' Admin fee for investors scales with shares: a category fee of 15 and SaldoAcciones
            ' of 4 give 60, placed both in the ImporteGastosAdmin position and in the ImporteTotal
            ' position two items later.
            .AppendLine("      ,CAT.ImporteGastosAdmin*C.SaldoAcciones AS ImporteTotal")
            .AppendLine("      ,0 AS ImporteGastosIntermAlq")
            .AppendLine("      ,CAT.ImporteGastosAdmin*C.SaldoAcciones AS ImporteTotal")
            .AppendLine("      ,CAT.pagaAlquiler")
            .AppendLine("      ,0 AS PorcDescCategoria")
            .AppendLine("      ,0 AS PorcDescEmbarcacion")
            .AppendLine("      ,0 AS PeriodoDesdeDescAlquiler")
            .AppendLine("      ,0 AS PeriodoHastaDescAlquiler")
            .AppendLine("      ,0 AS ImporteAlquilerEmbarcacion")
            .AppendLine("      ,0 AS PeriodoDesdeImpAlquiler")
            .AppendLine("      ,0 AS PeriodoHastaImpAlquiler")
            .AppendLine("      ,0 AS UtilizaCamaDeCortesia")
            .AppendLine("      ,NULL as FechaRecepcion")
            .AppendLine("      ,0 AS PorcDescExpensas")
            .AppendLine("      ,0 AS PeriodoDesdeDescExpensas")
            .AppendLine("      ,0 AS PeriodoHastaDescExpensas")
            .AppendLine("      ,0 AS PorcDescExtra")
            .AppendLine("      ,0 AS PeriodoDesdeDescExtra")
            .AppendLine("      ,0 AS PeriodoHastaDescExtra")
            ' SaldoAcciones feeds both the share count and the occupancy rate, so investor rows
            ' weigh by shares where boat rows weigh 1.
            .AppendLine("      ,SaldoAcciones AS CantAcciones")
            .AppendLine("      ,CONVERT(decimal(7,2), SaldoAcciones) AS TasaOcupacion")
            ' Beds assigned to the client are taken from 22-length shares first. Saldo22 = max(0,
            ' Cantidad22 − CamasAsignadas); SaldoOtros = CantidadOtros − (CamasAsignadas − beds
            ' taken from 22). With 3 shares of 22, 2 others and 4 beds: Saldo22 0, 3 beds come
            ' from 22, the remaining 1 from Otros, SaldoOtros 1. With 1 bed: Saldo22 2, SaldoOtros
            ' 2.
            .AppendLine("      ,CASE WHEN A.Cantidad22 - CamasAsignadas < 0 THEN 0 ELSE A.Cantidad22 - CamasAsignadas END AS SaldoCantidad22")
            .AppendLine("      ,A.CantidadOtros - (CamasAsignadas - (A.Cantidad22 - (CASE WHEN A.Cantidad22 - CamasAsignadas < 0 THEN 0 ELSE A.Cantidad22 - CamasAsignadas END))) AS SaldoCantidadOtros")
            .AppendLine("      ,'S' AS EsInversionista")
            .AppendLine("      ,0 AS ExpensasRelacionCategoria")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,ISNULL(CAT1.IdCategoria, CAT.IdCategoria) AS IdCategoria")
            .AppendLine("      ,NULL AS IdCategoriaEmbarcacion")
            .AppendLine("      ,NULL LargoAccion")

            If Not tipoLiquidacion Is Nothing AndAlso tipoLiquidacion = LiquidacionCysaBex.TipoLiquidacion.Expensas Then
                .AppendLine("  FROM LiquidacionesClientes C ")
            Else
                .AppendLine("  FROM Clientes C ")
            End If

            .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
            .AppendLine("  LEFT JOIN Categorias CAT1 ON CAT1.IdCategoria = CAT.IdCategoriaInversionista")
            ' Share counts per client split by Pies = 22 or not, for share links of Tipo 'T'. Each
            ' inner SELECT gives at most one row per client with its count and a 0 in the other
            ' column; the outer SUM merges them. A client with no such shares has no row here, so
            ' both saldo columns come out NULL.
            .AppendLine("  LEFT JOIN (SELECT IdCliente, SUM(Cantidad22) Cantidad22, SUM(CantidadOtros) AS CantidadOtros")
            .AppendLine("               FROM (SELECT AC.IdCliente, COUNT(1) AS Cantidad22, 0 AS CantidadOtros")
            .AppendLine("                       FROM Acciones A INNER JOIN AccionesClientes AC ON AC.IdAccion = A.IdAccion")
            .AppendLine("                      INNER JOIN CategoriasAcciones CA ON CA.IdCategoriaAccion = A.IdCategoriaAccion")
            .AppendLine("                      WHERE CA.Pies = 22 AND AC.Tipo = 'T' GROUP BY AC.IdCliente")
            .AppendLine("         UNION")
            .AppendLine("                     SELECT AC.IdCliente, 0 AS Cantidad22, COUNT(1) AS CantidadOtros")
            .AppendLine("                       FROM Acciones A INNER JOIN AccionesClientes AC ON AC.IdAccion = A.IdAccion")
            .AppendLine("                      INNER JOIN CategoriasAcciones CA ON CA.IdCategoriaAccion = A.IdCategoriaAccion")
            .AppendLine("                      WHERE CA.Pies <> 22 AND AC.Tipo = 'T' GROUP BY AC.IdCliente) AS Acciones GROUP BY IdCliente) AS A ON A.IdCliente = C.IdCliente")

            ' An investor row needs a positive share balance, an active client and a signed
            ' mandate date.
            .AppendLine(" WHERE C.SaldoAcciones > 0")
            .AppendLine("   AND C.Activo = 'True'")
            .AppendLine("   AND C.FechaFirmaMandato IS NOT NULL")
            ' In snapshot mode the investor client rows are pinned to the period and type 'E',
            ' matching the boat part.
            If Not tipoLiquidacion Is Nothing AndAlso tipoLiquidacion = LiquidacionCysaBex.TipoLiquidacion.Expensas Then
                .AppendLine("    AND C.PeriodoLiquidacion = " & periodo.ToString)
                .AppendLine("    AND C.TipoLiquidacion = 'E'")
            End If
            ' 'N' sorts before 'S', so boat rows come first and investor rows last, each group by
            ' client name.
            .AppendLine("ORDER BY EsInversionista, NombreCliente, NombreEmbarcacion")

        End With

        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Expensas liquidation data: boat rows plus investor rows grouped by share size. usarFoto
    ''' selects the period snapshot, joined so that client and boat rows come from the same period
    ''' and type as the link. Unlike GetNuevaLiquidacion, boats with BAJA status still take part
    ''' when their FechaRetiro is on or after the first day of the period.
    ''' </summary>
    Public Function GetLiquidacionExpensas(ByVal fechaHasta As Date, ByVal periodo As Integer, ByVal usarFoto As Boolean) As DataTable
        Dim PM As New Brivitia.SqlServer.Parametros(_da)

        Dim stb As New StringBuilder
        With stb
            'Busco las embarcaciones
            .AppendLine("SELECT EC.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("      ,EC.IdEmbarcacion")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,CAST(CE.ImporteExpensas*CAT.pagaExpensas*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS DECIMAL (10,2)) AS ImporteExpensas")
            .AppendLine("      ,E.ImporteAdicionalEslora*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteExpensaAdicionalEslora")
            .AppendLine("      ,E.ImporteAdicionalAlturaTotal*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,CAST(CE.ImporteAlquiler*CAT.pagaAlquiler*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS DECIMAL (10,2)) AS ImporteAlquiler")
            .AppendLine("      ,ISNULL(S.ImporteServicios, 0) AS ImporteServicios")
            .AppendLine("      ,(CE.ImporteGastosAdmin)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteGastosAdmin")
            .AppendLine("      ,CE.ImporteGastosIntermAlq*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteGastosIntermAlq")
            .AppendLine("      ,((CE.ImporteExpensas*CAT.PagaExpensas)+E.ImporteAdicionalEslora+E.ImporteAdicionalAlturaTotal+(CE.ImporteAlquiler*CAT.PagaAlquiler)+CE.ImporteGastosAdmin+CE.ImporteGastosIntermAlq)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)+ISNULL(S.ImporteServicios, 0) AS ImporteTotal")
            .AppendLine("      ,CAT.pagaAlquiler")
            .AppendLine("      ,CE.PorcDescAlquiler as PorcDescCategoria")
            .AppendLine("      ,E.PorcDescAlquiler as PorcDescEmbarcacion")
            .AppendLine("      ,E.PeriodoDesdeDescAlquiler")
            .AppendLine("      ,E.PeriodoHastaDescAlquiler")
            .AppendLine("      ,E.ImporteAlquiler AS ImporteAlquilerEmbarcacion")
            .AppendLine("      ,E.PeriodoDesdeImpAlquiler")
            .AppendLine("      ,E.PeriodoHastaImpAlquiler")
            .AppendLine("      ,E.UtilizaCamaDeCortesia")
            .AppendLine("      ,E.FechaRecepcion")
            .AppendLine("      ,E.PorcDescExpensas")
            .AppendLine("      ,E.PeriodoDesdeDescExpensas")
            .AppendLine("      ,E.PeriodoHastaDescExpensas")
            .AppendLine("      ,E.PorcDescExtra")
            .AppendLine("      ,E.PeriodoDesdeDescExtra")
            .AppendLine("      ,E.PeriodoHastaDescExtra")
            .AppendLine("      ,1 AS CantAcciones")
            .AppendLine("      ,CONVERT(decimal(7,2), 1) AS TasaOcupacion")
            ' TasaOcupacionParaCalculo starts equal to TasaOcupacion; both are 1 for boats and the
            ' share count for investors.
            .AppendLine("      ,CONVERT(decimal(7,2), 1) AS TasaOcupacionParaCalculo")
            .AppendLine("      ,CASE WHEN CC.Largo = 22 THEN 1 ELSE 0 END AS SaldoCantidad22")
            .AppendLine("      ,CASE WHEN CC.Largo = 22 THEN 0 ELSE 1 END AS SaldoCantidadOtros")
            .AppendLine("      ,'N' AS EsInversionista")
            .AppendLine("      ,CE.ExpensasRelacionCategoria")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,CAT.IdCategoria")
            .AppendLine("      ,CE.IdCategoriaEmbarcacion")
            .AppendLine("      ,NULL LargoAccion")
            ' CE.Largo and the NULL coefficient here line up with A.Pies and
            ' A.CoeficienteDistribucionExpensas in the investor part, so each row carries either a
            ' boat length or a share size and coefficient.
            .AppendLine("      ,CE.Largo LargoEmbarcacion")
            .AppendLine("      ,NULL CoeficienteDistribucionExpensas")
            .AppendLine("      ,E.FechaRetiro")
            .AppendLine("      ,E.Situacion")
            If usarFoto Then
                .AppendLine("  FROM LiquidacionesEmbarcacionesClientes EC")
                ' Snapshot joins match period and type against the link row itself, so a client or
                ' boat snapshot from another period or type cannot join.
                .AppendLine("  LEFT JOIN LiquidacionesClientes C ON C.IdCliente = EC.IdCliente AND C.PeriodoLiquidacion = EC.PeriodoLiquidacion AND C.TipoLiquidacion = EC.TipoLiquidacion")
                .AppendLine("  LEFT JOIN LiquidacionesEmbarcaciones E ON E.IdEmbarcacion = EC.IdEmbarcacion AND E.PeriodoLiquidacion = EC.PeriodoLiquidacion AND E.TipoLiquidacion = EC.TipoLiquidacion")
                ' Categories are read from the live tables in both modes, so category amounts
                ' reflect current values even when the other rows come from the snapshot.
                .AppendLine("  LEFT JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
                .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.idCategoria")
            Else
                .AppendLine("  FROM EmbarcacionesClientes EC")
                .AppendLine("  LEFT JOIN Clientes C ON C.IdCliente = EC.IdCliente")
                .AppendLine("  LEFT JOIN Embarcaciones E ON E.IdEmbarcacion = EC.IdEmbarcacion")
                .AppendLine("  LEFT JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
                .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.idCategoria")
            End If
            .AppendLine("  LEFT JOIN Camas AS CM ON CM.IdCama = E.IdCama")
            .AppendLine("  LEFT JOIN CategoriasCamas AS CC ON CC.IdCategoriaCama = CM.IdCategoriaCama")
            .AppendLine("  LEFT OUTER JOIN (SELECT IdEmbarcacion, SUM(ImporteTotal) AS ImporteServicios")
            .AppendLine("            FROM MovimientosServicios MS")
            .AppendLine("            WHERE PeriodoLiquidacion IS NULL AND Fecha <= '" & Comunes.ObtenerFecha(fechaHasta, True, False) & "'")
            .AppendLine("            GROUP BY IdEmbarcacion) S ON S.IdEmbarcacion = EC.IdEmbarcacion")
            .AppendLine("  WHERE EC.Tipo = 'T'")
            .AppendLine("    AND EC.ResponsableCargos = 'True'")
            ' Periodo is turned into the first day of its month by appending "01": 202405 gives
            ' '20240501'. A BAJA boat retired on 2024-05-10 passes; one retired on 2024-04-30 does
            ' not; ALTA boats pass regardless of dates. AppendFormat needs the trailing AppendLine
            ' to end the line.
            .AppendFormat("    AND (E.Situacion = '{0}' OR (E.Situacion = '{1}' AND E.FechaRetiro >= '{2}01'))", Embarcacion.Situaciones.ALTA.ToString, Embarcacion.Situaciones.BAJA.ToString, periodo.ToString).AppendLine()
            .AppendLine("    AND (CAT.PagaExpensas = 'True' OR CAT.PagaAlquiler = 'True')")
            .AppendLine("    AND ((CE.ImporteExpensas*CAT.PagaExpensas)+E.ImporteAdicionalEslora+E.ImporteAdicionalAlturaTotal+(CE.ImporteAlquiler*CAT.PagaAlquiler)+CE.ImporteGastosAdmin+CE.ImporteGastosIntermAlq)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)+ISNULL(S.ImporteServicios, 0) > 0")
            .AppendLine("    AND C.Activo = 'True'")
            ' Only the link table needs an explicit period filter; client and boat snapshot rows
            ' are already tied to it by the join conditions above.
            If usarFoto Then
                .AppendLine("    AND EC.PeriodoLiquidacion = " & periodo.ToString)
                .AppendLine("    AND EC.TipoLiquidacion = 'E'")

            End If

            'Busco los Inversionistas
            .AppendLine("UNION ALL")
            ' Investor part. As in GetNuevaLiquidacion the item aliased ImporteTotal in the admin
            ' position fills ImporteGastosAdmin by position; here the category fee is not
            ' multiplied by the share count.
            .AppendLine("SELECT C.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,ISNULL(CAT1.NombreCategoria, CAT.NombreCategoria)")
            .AppendLine("      ,0 AS IdEmbarcacion")
            .AppendLine("      ,0 AS CodigoEmbarcacion")
            .AppendLine("      ,NULL AS NombreEmbarcacion")
            .AppendLine("      ,NULL AS NombreCategoriaEmbarcacion")
            .AppendLine("      ,0 AS ImporteExpensas")
            .AppendLine("      ,0 AS ImporteExpensaAdicionalEslora")
            .AppendLine("      ,0 AS ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,0 AS ImporteAlquiler")
            .AppendLine("      ,0 AS ImporteServicios")
            .AppendLine("      ,CAT.ImporteGastosAdmin AS ImporteTotal")
            .AppendLine("      ,0 AS ImporteGastosIntermAlq")
            .AppendLine("      ,CAT.ImporteGastosAdmin AS ImporteTotal")
            .AppendLine("      ,CAT.pagaAlquiler")
            .AppendLine("      ,0 AS PorcDescCategoria")
            .AppendLine("      ,0 AS PorcDescEmbarcacion")
            .AppendLine("      ,0 AS PeriodoDesdeDescAlquiler")
            .AppendLine("      ,0 AS PeriodoHastaDescAlquiler")
            .AppendLine("      ,0 AS ImporteAlquilerEmbarcacion")
            .AppendLine("      ,0 AS PeriodoDesdeImpAlquiler")
            .AppendLine("      ,0 AS PeriodoHastaImpAlquiler")
            .AppendLine("      ,0 AS UtilizaCamaDeCortesia")
            .AppendLine("      ,NULL as FechaRecepcion")
            .AppendLine("      ,0 AS PorcDescExpensas")
            .AppendLine("      ,0 AS PeriodoDesdeDescExpensas")
            .AppendLine("      ,0 AS PeriodoHastaDescExpensas")
            .AppendLine("      ,0 AS PorcDescExtra")
            .AppendLine("      ,0 AS PeriodoDesdeDescExtra")
            .AppendLine("      ,0 AS PeriodoHastaDescExtra")
            ' The share count comes from the grouped subquery A, so a client holding shares of two
            ' sizes yields two rows, for example one with 3 shares of 22 and one with 1 share of
            ' another size, each with its own coefficient.
            .AppendLine("      ,A.Cantidad AS CantAcciones")
            .AppendLine("      ,CONVERT(decimal(7,2), A.Cantidad) AS TasaOcupacion")
            .AppendLine("      ,CONVERT(decimal(7,2), A.Cantidad) AS TasaOcupacionParaCalculo")
            ' The saldo split by bed assignment is not computed in this query; both columns are
            ' NULL for investors.
            .AppendLine("      ,NULL AS SaldoCantidad22")
            .AppendLine("      ,NULL AS SaldoCantidadOtros")
            .AppendLine("      ,'S' AS EsInversionista")
            .AppendLine("      ,0 AS ExpensasRelacionCategoria")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,ISNULL(CAT1.IdCategoria, CAT.IdCategoria) AS IdCategoria")
            .AppendLine("      ,NULL AS IdCategoriaEmbarcacion")
            .AppendLine("      ,A.Pies LargoAccion")
            .AppendLine("      ,NULL LargoEmbarcacion")
            .AppendLine("      ,A.CoeficienteDistribucionExpensas")
            .AppendLine("      ,NULL AS FechaRetiro")
            .AppendLine("      ,NULL AS Situacion")
            If usarFoto Then
                .AppendLine("  FROM LiquidacionesClientes C ")
                .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
                .AppendLine("  LEFT JOIN Categorias CAT1 ON CAT1.IdCategoria = CAT.IdCategoriaInversionista")
                ' INNER JOIN: a client with no qualifying shares for the period (Tipo 'T' and
                ' SeUtilizaEnCargos = 1) is dropped here, while GetNuevaLiquidacion keeps such
                ' clients with NULL counts.
                .AppendLine(" INNER JOIN (SELECT LAC.IdCliente, LCA.Pies, LCA.CoeficienteDistribucionExpensas, COUNT(1) Cantidad")
                .AppendLine("               FROM LiquidacionesAccionesClientes LAC")
                ' Every snapshot join carries PeriodoLiquidacion and TipoLiquidacion along with
                ' the id, so shares and share categories come from the same snapshot as the share
                ' link.
                .AppendLine("              INNER JOIN LiquidacionesAcciones LA ON LAC.PeriodoLiquidacion = LA.PeriodoLiquidacion AND LAC.TipoLiquidacion = LA.TipoLiquidacion")
                .AppendLine("                                                 AND LAC.IdAccion = LA.IdAccion")
                .AppendLine("              INNER JOIN LiquidacionesCategoriasAcciones LCA ON LCA.PeriodoLiquidacion = LA.PeriodoLiquidacion AND LCA.TipoLiquidacion = LA.TipoLiquidacion")
                .AppendLine("                                                            AND LCA.IdCategoriaAccion = LA.IdCategoriaAccion")
                ' The share subquery is pinned to the period and type 'E'; the outer filters below
                ' pin the client rows the same way.
                .AppendLine("         WHERE LAC.PeriodoLiquidacion = " & periodo.ToString)
                .AppendLine("           AND LAC.TipoLiquidacion = 'E'")
                .AppendLine("           AND LAC.Tipo = 'T'")
                .AppendLine("           AND LA.SeUtilizaEnCargos = 1")
                .AppendLine("         GROUP BY LAC.IdCliente, LCA.Pies, LCA.CoeficienteDistribucionExpensas) A ON A.IdCliente = C.IdCliente")
            Else
                .AppendLine("  FROM Clientes C ")
                .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
                .AppendLine("  LEFT JOIN Categorias CAT1 ON CAT1.IdCategoria = CAT.IdCategoriaInversionista")
                ' The live branch keeps the aliases LAC, LA and LCA on the live tables, so the
                ' SELECT and GROUP BY text is identical in both branches.
                .AppendLine(" INNER JOIN (SELECT LAC.IdCliente, LCA.Pies, LCA.CoeficienteDistribucionExpensas, COUNT(1) Cantidad")
                .AppendLine("               FROM AccionesClientes LAC")
                .AppendLine("              INNER JOIN Acciones LA ON LAC.IdAccion = LA.IdAccion")
                .AppendLine("              INNER JOIN CategoriasAcciones LCA ON LCA.IdCategoriaAccion = LA.IdCategoriaAccion")
                .AppendLine("         WHERE LAC.Tipo = 'T'")
                .AppendLine("           AND LA.SeUtilizaEnCargos = 1")
                .AppendLine("         GROUP BY LAC.IdCliente, LCA.Pies, LCA.CoeficienteDistribucionExpensas) A ON A.IdCliente = C.IdCliente")
            End If


            ' Same investor conditions as GetNuevaLiquidacion: positive share balance, active
            ' client, signed mandate.
            .AppendLine(" WHERE C.SaldoAcciones > 0")
            .AppendLine("   AND C.Activo = 'True'")
            .AppendLine("   AND C.FechaFirmaMandato IS NOT NULL")
            If usarFoto Then
                .AppendLine("    AND C.PeriodoLiquidacion = " & periodo.ToString)
                .AppendLine("    AND C.TipoLiquidacion = 'E'")
            End If
            .AppendLine("ORDER BY EsInversionista, NombreCliente, NombreEmbarcacion")

        End With

        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Rent liquidation data: boat rows only, from the live tables, with the same column layout and
    ''' courtesy factor as the boat part of GetNuevaLiquidacion and the added LargoEmbarcacion.
    ''' There is no investor part, so every row has EsInversionista 'N'.
    ''' </summary>
    Public Function GetLiquidacionAlquiler(ByVal fechaHasta As Date, ByVal periodo As Integer, ByVal tipoLiquidacion As Nullable(Of LiquidacionCysaBex.TipoLiquidacion)) As DataTable
        Dim PM As New Brivitia.SqlServer.Parametros(_da)

        Dim stb As New StringBuilder
        With stb
            'Busco las embarcaciones
            .AppendLine("SELECT EC.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("      ,EC.IdEmbarcacion")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,CAST(CE.ImporteExpensas*CAT.pagaExpensas*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS DECIMAL (10,2)) AS ImporteExpensas")
            .AppendLine("      ,E.ImporteAdicionalEslora*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteExpensaAdicionalEslora")
            .AppendLine("      ,E.ImporteAdicionalAlturaTotal*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,CAST(CE.ImporteAlquiler*CAT.pagaAlquiler*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS DECIMAL (10,2)) AS ImporteAlquiler")
            .AppendLine("      ,ISNULL(S.ImporteServicios, 0) AS ImporteServicios")
            .AppendLine("      ,(CE.ImporteGastosAdmin)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteGastosAdmin")
            .AppendLine("      ,CE.ImporteGastosIntermAlq*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END) AS ImporteGastosIntermAlq")
            .AppendLine("      ,((CE.ImporteExpensas*CAT.PagaExpensas)+E.ImporteAdicionalEslora+E.ImporteAdicionalAlturaTotal+(CE.ImporteAlquiler*CAT.PagaAlquiler)+CE.ImporteGastosAdmin+CE.ImporteGastosIntermAlq)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)+ISNULL(S.ImporteServicios, 0) AS ImporteTotal")
            .AppendLine("      ,CAT.pagaAlquiler")
            .AppendLine("      ,CE.PorcDescAlquiler as PorcDescCategoria")
            .AppendLine("      ,E.PorcDescAlquiler as PorcDescEmbarcacion")
            .AppendLine("      ,E.PeriodoDesdeDescAlquiler")
            .AppendLine("      ,E.PeriodoHastaDescAlquiler")
            .AppendLine("      ,E.ImporteAlquiler AS ImporteAlquilerEmbarcacion")
            .AppendLine("      ,E.PeriodoDesdeImpAlquiler")
            .AppendLine("      ,E.PeriodoHastaImpAlquiler")
            .AppendLine("      ,E.UtilizaCamaDeCortesia")
            .AppendLine("      ,E.FechaRecepcion")
            .AppendLine("      ,E.PorcDescExpensas")
            .AppendLine("      ,E.PeriodoDesdeDescExpensas")
            .AppendLine("      ,E.PeriodoHastaDescExpensas")
            .AppendLine("      ,E.PorcDescExtra")
            .AppendLine("      ,E.PeriodoDesdeDescExtra")
            .AppendLine("      ,E.PeriodoHastaDescExtra")
            .AppendLine("      ,1 AS CantAcciones")
            .AppendLine("      ,CONVERT(decimal(7,2), 1) AS TasaOcupacion")
            .AppendLine("      ,CASE WHEN CC.Largo = 22 THEN 1 ELSE 0 END AS SaldoCantidad22")
            .AppendLine("      ,CASE WHEN CC.Largo = 22 THEN 0 ELSE 1 END AS SaldoCantidadOtros")
            .AppendLine("      ,'N' AS EsInversionista")
            .AppendLine("      ,CE.ExpensasRelacionCategoria")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,CAT.IdCategoria")
            .AppendLine("      ,CE.IdCategoriaEmbarcacion")
            .AppendLine("      ,NULL LargoAccion")
            .AppendLine("      ,CE.Largo LargoEmbarcacion")
            .AppendLine("  FROM EmbarcacionesClientes EC")
            .AppendLine("  LEFT JOIN Clientes C ON C.IdCliente = EC.IdCliente")
            .AppendLine("  LEFT JOIN Embarcaciones E ON E.IdEmbarcacion = EC.IdEmbarcacion")
            .AppendLine("  LEFT JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.idCategoria")
            .AppendLine("  LEFT JOIN Camas AS CM ON CM.IdCama = E.IdCama")
            .AppendLine("  LEFT JOIN CategoriasCamas AS CC ON CC.IdCategoriaCama = CM.IdCategoriaCama")
            .AppendLine("  LEFT OUTER JOIN (SELECT IdEmbarcacion, SUM(ImporteTotal) AS ImporteServicios")
            .AppendLine("            FROM MovimientosServicios MS")
            .AppendLine("            WHERE PeriodoLiquidacion IS NULL AND Fecha <= '" & Comunes.ObtenerFecha(fechaHasta, True, False) & "'")
            .AppendLine("            GROUP BY IdEmbarcacion) S ON S.IdEmbarcacion = EC.IdEmbarcacion")
            .AppendLine("  WHERE EC.Tipo = 'T'")
            .AppendLine("    AND EC.ResponsableCargos = 'True'")
            .AppendLine("    AND E.Situacion = '" + Embarcacion.Situaciones.ALTA.ToString + "'")
            .AppendLine("    AND (CAT.PagaExpensas = 'True' OR CAT.PagaAlquiler = 'True')")
            .AppendLine("    AND ((CE.ImporteExpensas*CAT.PagaExpensas)+E.ImporteAdicionalEslora+E.ImporteAdicionalAlturaTotal+(CE.ImporteAlquiler*CAT.PagaAlquiler)+CE.ImporteGastosAdmin+CE.ImporteGastosIntermAlq)*(CASE WHEN E.UtilizaCamaDeCortesia = 'True' THEN 0 ELSE 1 END)+ISNULL(S.ImporteServicios, 0) > 0")
            .AppendLine("    AND C.Activo = 'True'")
            ' Narrows the OR test above: only categories that pay rent remain, whether or not they
            ' also pay expensas.
            .AppendLine("    AND CAT.pagaAlquiler <> 0")
            ' EsInversionista is 'N' on every row, so the ordering is by client name and then boat
            ' name.
            .AppendLine("ORDER BY EsInversionista, NombreCliente, NombreEmbarcacion")

        End With

        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Reads the stored charges of a period from Cargos. Nothing or a value other than Alquiler and
    ''' Expensas returns charges of every type; Alquiler adds TipoLiquidacion 'A' and Expensas 'E'.
    ''' The client name comes from the live Clientes table while the category, boat and bed names
    ''' come from what was stored in the charge.
    ''' </summary>
    Public Function GetLiquidacion(ByVal Periodo As Integer, ByVal tipo As Nullable(Of LiquidacionCysaBex.TipoLiquidacion)) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT K.PeriodoLiquidacion")
            .AppendLine("      ,K.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,K.NombreCategoria")
            .AppendLine("      ,K.IdEmbarcacion")
            .AppendLine("      ,K.CodigoEmbarcacion")
            .AppendLine("      ,K.NombreEmbarcacion")
            .AppendLine("      ,K.NombreCategoriaEmbarcacion")
            .AppendLine("      ,K.IdCama")
            .AppendLine("      ,K.CodigoCama")
            .AppendLine("      ,CCM.NombreCategoriaCama")
            .AppendLine("      ,K.CantAcciones")
            .AppendLine("      ,K.ImporteExpensas")
            .AppendLine("      ,K.ImporteExpensaAdicionalEslora")
            .AppendLine("      ,K.ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,K.ImporteAlquiler")
            .AppendLine("      ,K.ImporteServicios")
            .AppendLine("      ,K.ImporteGastosAdmin")
            .AppendLine("      ,K.ImporteGastosIntermAlq")
            .AppendLine("      ,K.ImporteTotal")
            .AppendLine("      ,K.PrimerVto")
            .AppendLine("      ,K.ImportePrimerVto")
            .AppendLine("      ,K.SegundoVto")
            .AppendLine("      ,K.ImporteSegundoVto")
            .AppendLine("      ,K.SaldoAnterior")
            ' A charge without a boat is an investor charge; this derived flag drives the ORDER
            ' BY, which puts boat charges first.
            .AppendLine("      ,(CASE WHEN K.IdEmbarcacion IS NULL THEN 'S' ELSE 'N' END) AS EsInversionista")
            .AppendLine("      ,K.LargoAccion")
            .AppendLine("      ,CE.Largo AS LargoEmbarcacion")
            .AppendLine("  FROM Cargos K")
            .AppendLine("  LEFT JOIN Clientes C ON C.IdCliente = K.IdCliente")
            .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
            .AppendLine("  LEFT OUTER JOIN Embarcaciones E ON E.IdEmbarcacion = K.IdEmbarcacion")
            .AppendLine("  LEFT JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            .AppendLine("  LEFT JOIN Camas AS CM ON CM.IdCama = K.IdCama")
            .AppendLine("  LEFT JOIN CategoriasCamas AS CCM ON CCM.IdCategoriaCama = CM.IdCategoriaCama")

            .AppendLine(" WHERE K.PeriodoLiquidacion = " + Periodo.ToString)
            If Not tipo Is Nothing Then
                If tipo.Value = LiquidacionCysaBex.TipoLiquidacion.Alquiler Then
                    .AppendLine("   AND K.TipoLiquidacion = 'A'")
                ElseIf tipo.Value = LiquidacionCysaBex.TipoLiquidacion.Expensas Then
                    .AppendLine("   AND K.TipoLiquidacion = 'E'")

                End If
            End If

            ' The sort uses the live boat name from E while the selected column is the name stored
            ' in the charge, so a renamed boat is sorted by its current name.
            .AppendLine(" ORDER BY EsInversionista, C.NombreCliente, E.NombreEmbarcacion")
        End With

        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Newest period with no flag filter; it gives the same result as
    ''' GetUltimoPeriodoLiquidacion(Nothing), including 0 when the table is empty.
    ''' </summary>
    Public Function GetUltimaLiquidacion() As Integer
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("SELECT MAX(PeriodoLiquidacion) maximo FROM Liquidaciones")

        End With
        Dim dt As DataTable = GetDataTable(stb.ToString)
        If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            GetUltimaLiquidacion = Integer.Parse(dt.Rows(0)("maximo").ToString)
        Else
            GetUltimaLiquidacion = 0
        End If
    End Function
    ''' <summary>
    ''' Charges of a period with client contact data, for printing. CodigoCliente,
    ''' IdCategoriaCliente and IdCategoriaEmbarcacion filter only when above 0, and idAreaComun only
    ''' when not blank. incluirIVA adds a tax total per charge; tomaFoto reads client, category and
    ''' boat data from the period snapshot instead of the live tables.
    ''' </summary>
    Public Function GetLiquidacionImprimir(ByVal Periodo As Integer, ByVal CodigoCliente As Long, ByVal IdCategoriaCliente As Integer, ByVal IdCategoriaEmbarcacion As Integer, ByVal tomaFoto As Boolean, ByVal idAreaComun As String, ByVal incluirIVA As Boolean) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT K.PeriodoLiquidacion")
            .AppendLine("      ,K.IdCliente")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,C.IdLocalidad")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("      ,PR.NombreProvincia")
            .AppendLine("      ,C.Direccion")
            .AppendLine("      ,C.Celular")
            .AppendLine("      ,C.Telefono")
            .AppendLine("      ,CorreoElectronico")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("      ,K.IdEmbarcacion")
            .AppendLine("      ,K.CodigoEmbarcacion")
            .AppendLine("      ,K.NombreEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,K.ImporteExpensas")
            .AppendLine("      ,K.ImporteExpensaAdicionalEslora")
            .AppendLine("      ,K.ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,K.ImporteAlquiler")
            .AppendLine("      ,K.ImporteServicios")
            .AppendLine("      ,K.ImporteGastosAdmin")
            .AppendLine("      ,K.ImporteGastosIntermAlq")
            .AppendLine("      ,K.ImporteTotal")
            If incluirIVA Then
                ' Correlated sum of the tax rows of the charge's expensas voucher for the
                ' ResponsableInscripto tax type. SUM over no rows gives NULL, so charges without a
                ' voucher or without such tax rows get NULL, not 0.
                .AppendLine("       ,(SELECT SUM(Importe) TotalImpuestos")
                .AppendLine("           FROM VentasImpuestos")
                .AppendLine("          WHERE IdSucursal = K.IdSucursal")
                .AppendLine("            AND IdTipoComprobante = K.IdTipoComprobanteExpensa")
                .AppendLine("            AND Letra = K.LetraExpensa")
                .AppendLine("            AND CentroEmisor = K.CentroEmisorExpensa")
                .AppendLine("            AND NumeroComprobante = K.NumeroComprobanteExpensa")
                ' The tax type is matched by its enum member name, so renaming
                ' TipoImpuesto.Tipos.ResponsableInscripto changes the text being compared.
                .AppendFormat("            AND IdTipoImpuesto = '{0}') AS TotalImpuestos", TipoImpuesto.Tipos.ResponsableInscripto.ToString).AppendLine()
            Else
                .AppendLine("       ,0 AS TotalImpuestos")
            End If
            .AppendLine("      ,K.PrimerVto")
            .AppendLine("      ,K.ImportePrimerVto")
            .AppendLine("      ,K.SegundoVto")
            .AppendLine("      ,K.ImporteSegundoVto")
            .AppendLine("      ,K.SaldoAnterior")
            .AppendLine("      ,C.CamasAsignadas")
            .AppendLine("      ,(CASE WHEN K.IdEmbarcacion IS NULL THEN 'S' ELSE 'N' END) AS EsInversionista")
            .AppendLine("      ,K.IdCama")
            .AppendLine("      ,K.CodigoCama")
            .AppendLine("  FROM Cargos K")
            If tomaFoto Then
                ' Snapshot rows of type 'U' or 'E' are accepted; if both exist for the same client
                ' and period, the charge joins twice and appears twice.
                .AppendLine("  LEFT JOIN LiquidacionesClientes C ON C.IdCliente = K.IdCliente AND C.PeriodoLiquidacion = K.PeriodoLiquidacion AND (C.TipoLiquidacion = 'U' OR C.TipoLiquidacion = 'E')")
                .AppendLine("  LEFT JOIN LiquidacionesCategorias CAT ON CAT.IdCategoria = C.IdCategoria AND CAT.PeriodoLiquidacion = K.PeriodoLiquidacion AND (CAT.TipoLiquidacion = 'U' OR CAT.TipoLiquidacion = 'E')")
                .AppendLine("  LEFT JOIN LiquidacionesEmbarcaciones E ON E.IdEmbarcacion = K.IdEmbarcacion AND E.PeriodoLiquidacion = K.PeriodoLiquidacion AND (E.TipoLiquidacion = 'U' OR E.TipoLiquidacion = 'E')")
                .AppendLine("  LEFT JOIN LiquidacionesCategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion AND CE.PeriodoLiquidacion = K.PeriodoLiquidacion AND (CE.TipoLiquidacion = 'U' OR CE.TipoLiquidacion = 'E')")
            Else
                .AppendLine("  LEFT JOIN Clientes C ON C.IdCliente = K.IdCliente")
                .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
                .AppendLine("  LEFT JOIN Embarcaciones E ON E.IdEmbarcacion = K.IdEmbarcacion")
                .AppendLine("  LEFT JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            End If
            ' These are inner joins on the client's locality and province, so a charge whose
            ' client row or locality is missing is left out of the printout.
            .AppendLine("  INNER JOIN Localidades L on L.IdLocalidad = C.IdLocalidad")
            .AppendLine("  INNER JOIN Provincias PR on PR.IdProvincia = L.IdProvincia")
            ' The area filter needs the bed and the common areas of its nave; charges without a
            ' bed drop out once these inner joins are added, and the WHERE below keeps only the
            ' requested area.
            If Not String.IsNullOrWhiteSpace(idAreaComun) Then
                .AppendLine("  INNER JOIN Camas CA on CA.IdCama = K.IdCama")
                .AppendLine("  INNER JOIN AreasComunes AC on AC.IdNave = CA.IdNave")
            End If
            .AppendLine(" WHERE K.PeriodoLiquidacion = " + Periodo.ToString)

            ' Filters refer to C and E, so with tomaFoto they test the snapshot values of category
            ' and boat category, not the current ones.
            If CodigoCliente > 0 Then
                .AppendLine("  AND C.CodigoCLiente = " + CodigoCliente.ToString)
            End If
            If IdCategoriaCliente > 0 Then
                .AppendLine("  AND C.IdCategoria = " + IdCategoriaCliente.ToString)
            End If
            If IdCategoriaEmbarcacion > 0 Then
                .AppendLine("  AND E.IdCategoriaEmbarcacion = " + IdCategoriaEmbarcacion.ToString)
            End If
            If Not String.IsNullOrWhiteSpace(idAreaComun) Then
                ' The area id is the only text filter here; its quotes are doubled before it is
                ' written inside the literal.
                .AppendFormat("  AND AC.IdAreaComun = '{0}'", idAreaComun.Replace("'", "''")).AppendLine()
            End If

            .AppendLine(" ORDER BY EsInversionista, C.NombreCliente, E.NombreEmbarcacion")
        End With

        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Charges of a period prepared for billing, with voucher data and voucher totals from Ventas.
    ''' The single set of expensa voucher columns in Cargos is split in two: for boat charges it
    ''' fills the Expensa columns, for charges without a boat the Inversionista columns, and the
    ''' other set stays NULL.
    ''' </summary>
    Public Function GetLiquidacionParaFacturar(ByVal Periodo As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT K.PeriodoLiquidacion")
            .AppendLine("      ,K.IdCliente")
            .AppendLine("      ,K.NombreCliente")
            ' Investor charges show the investor category of their category when one exists; boat
            ' charges keep the category name stored in the charge.
            .AppendLine("      ,CASE WHEN K.IdEmbarcacion IS NULL THEN ISNULL(CAT1.NombreCategoria, K.NombreCategoria) ELSE K.NombreCategoria END AS NombreCategoria")
            .AppendLine("      ,K.IdEmbarcacion")
            .AppendLine("      ,K.CodigoEmbarcacion")
            .AppendLine("      ,K.NombreEmbarcacion")
            .AppendLine("      ,K.IdCategoriaEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,K.CantAcciones")
            .AppendLine("      ,(CASE WHEN K.IdEmbarcacion IS NULL THEN 'S' ELSE 'N' END) AS EsInversionista")
            .AppendLine("      ,K.ImporteExpensas")
            .AppendLine("      ,K.ImporteExpensaAdicionalEslora")
            .AppendLine("      ,K.ImporteExpensaAdicionalAlturaTotal")
            .AppendLine("      ,K.ImporteServicios")
            .AppendLine("      ,K.ImporteGastosAdmin")
            ' ImporteVarios is whatever the total holds beyond the main item: with rent 0, total
            ' minus expensas (120 − 100 = 20); otherwise total minus rent (188 − 50 = 138).
            .AppendLine("      ,(CASE WHEN K.ImporteAlquiler = 0 THEN K.ImporteTotal-K.ImporteExpensas ELSE K.ImporteTotal-K.ImporteAlquiler END) AS ImporteVarios")
            .AppendLine("      ,K.ImporteGastosIntermAlq")
            .AppendLine("      ,K.ImporteAlquiler")
            .AppendLine("      ,K.ImporteTotal")
            .AppendLine("      ,K.IdSucursal")
            ' Example: a boat charge with an expensa voucher fills IdTipoComprobanteExpensa and
            ' its letter, point of issue, number and total, while the four Inversionista columns
            ' below are NULL; a charge without a boat gets the reverse.
            .AppendLine("      ,(CASE WHEN K.IdTipoComprobanteExpensa IS NOT NULL AND K.IdEmbarcacion IS NOT NULL THEN K.IdTipoComprobanteExpensa ELSE NULL END) AS IdTipoComprobanteExpensa")
            .AppendLine("      ,(CASE WHEN K.IdTipoComprobanteExpensa IS NOT NULL AND K.IdEmbarcacion IS NOT NULL THEN K.LetraExpensa ELSE NULL END) AS LetraExpensa")
            .AppendLine("      ,(CASE WHEN K.IdTipoComprobanteExpensa IS NOT NULL AND K.IdEmbarcacion IS NOT NULL THEN K.CentroEmisorExpensa ELSE NULL END) AS CentroEmisorExpensa")
            .AppendLine("      ,(CASE WHEN K.IdTipoComprobanteExpensa IS NOT NULL AND K.IdEmbarcacion IS NOT NULL THEN K.NumeroComprobanteExpensa ELSE NULL END) AS NumeroComprobanteExpensa")
            .AppendLine("      ,(CASE WHEN K.IdTipoComprobanteExpensa IS NOT NULL AND K.IdEmbarcacion IS NOT NULL THEN VE.ImporteTotal ELSE NULL END) AS ImporteTotalExpensas")
            .AppendLine("      ,K.IdTipoComprobanteAlquiler")
            .AppendLine("      ,K.LetraAlquiler")
            .AppendLine("      ,K.CentroEmisorAlquiler")
            .AppendLine("      ,K.NumeroComprobanteAlquiler")
            .AppendLine("      ,VA.ImporteTotal AS ImporteTotalAlquiler")
            .AppendLine("      ,(CASE WHEN K.IdTipoComprobanteExpensa IS NOT NULL AND K.IdEmbarcacion IS NULL THEN K.IdTipoComprobanteExpensa ELSE NULL END) AS IdTipoComprobanteInversionista")
            .AppendLine("      ,(CASE WHEN K.IdTipoComprobanteExpensa IS NOT NULL AND K.IdEmbarcacion IS NULL THEN K.LetraExpensa ELSE NULL END) AS LetraInversionista")
            .AppendLine("      ,(CASE WHEN K.IdTipoComprobanteExpensa IS NOT NULL AND K.IdEmbarcacion IS NULL THEN K.CentroEmisorExpensa ELSE NULL END) AS CentroEmisorInversionista")
            .AppendLine("      ,(CASE WHEN K.IdTipoComprobanteExpensa IS NOT NULL AND K.IdEmbarcacion IS NULL THEN K.NumeroComprobanteExpensa ELSE NULL END) AS NumeroComprobanteInversionista")
            .AppendLine("      ,(CASE WHEN K.IdTipoComprobanteExpensa IS NOT NULL AND K.IdEmbarcacion IS NULL THEN VE.ImporteTotal ELSE NULL END) AS ImporteTotalInversionista")
            .AppendLine("      ,K.IdCama, K.CodigoCama, K.IdCargo")
            .AppendLine("      ,K.ImporteTotalAdicionales")
            .AppendLine("      ,K.TipoLiquidacion")
            .AppendLine("      ,CM.IdCama")
            .AppendLine("      ,CM.CodigoCama ")
            .AppendLine("      ,CM.IdNave ")
            .AppendLine("      ,NV.NombreNave ")
            .AppendLine("      ,CM.IdCategoriaCama ")
            .AppendLine("      ,CC.NombreCategoriaCama")
            .AppendLine("  FROM Cargos K")
            ' INNER JOIN on the category stored in the charge: a charge whose category no longer
            ' exists is left out of the billing list.
            .AppendLine("        INNER JOIN Categorias CAT ON CAT.IdCategoria = K.IdCategoria")
            .AppendLine("        LEFT JOIN Categorias CAT1 ON CAT1.IdCategoria = CAT.IdCategoriaInversionista")
            ' Left joins: a charge without a voucher keeps its row with NULL voucher totals, and
            ' the voucher is matched on branch, type, letter, point of issue and number together.
            .AppendLine("        LEFT OUTER JOIN Ventas VE ON (K.IdSucursal = VE.IdSucursal")
            .AppendLine("                           AND K.IdTipoComprobanteExpensa = VE.IdTipoComprobante")
            .AppendLine("                           AND K.LetraExpensa = VE.LetraComprobante")
            .AppendLine("                           AND K.CentroEmisorExpensa = VE.CentroEmisor")
            .AppendLine("                           AND K.NumeroComprobanteExpensa = VE.NumeroComprobante)")
            .AppendLine("        LEFT OUTER JOIN Ventas VA ON (K.IdSucursal = VA.IdSucursal")
            .AppendLine("                           AND K.IdTipoComprobanteAlquiler = VA.IdTipoComprobante")
            .AppendLine("                           AND K.LetraAlquiler = VA.LetraComprobante")
            .AppendLine("                           AND K.CentroEmisorAlquiler = VA.CentroEmisor")
            .AppendLine("                           AND K.NumeroComprobanteAlquiler = VA.NumeroComprobante)")
            .AppendLine("        LEFT JOIN CategoriasEmbarcaciones CE ON K.IdCategoriaEmbarcacion = CE.idCategoriaEmbarcacion")
            .AppendLine("        LEFT JOIN Camas CM ON K.IdCama = CM.IdCama ")
            .AppendLine("        LEFT JOIN Naves NV ON CM.IdNave = NV.IdNave ")
            .AppendLine("        LEFT JOIN CategoriasCamas CC ON CM.IdCategoriaCama = CC.IdCategoriaCama")

            .AppendLine(" WHERE K.PeriodoLiquidacion = " + Periodo.ToString)
            .AppendLine(" ORDER BY EsInversionista, K.NombreCliente, K.NombreEmbarcacion")
        End With

        Return GetDataTable(stb.ToString)
    End Function
    Public Function GetFacturasDeLiquidacion(ByVal Periodo As Integer, ByVal ComenzarPorNombreCliente As String, ByVal IdCliente As Long, ByVal IdCategoriaCliente As Integer, ByVal IdCategoriaEmbarcacion As Integer, ByVal ConEmbarcacion As String, ByVal tomaFoto As Boolean) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT K.PeriodoLiquidacion")
            .AppendLine("      ,K.IdCliente")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CorreoElectronico")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("      ,K.IdEmbarcacion")
            .AppendLine("      ,K.CodigoEmbarcacion")
            .AppendLine("      ,K.NombreEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,V.IdSucursal")
            .AppendLine("      ,V.IdTipoComprobante")
            .AppendLine("      ,V.LetraComprobante AS Letra")
            .AppendLine("      ,V.CentroEmisor")
            .AppendLine("      ,V.NumeroComprobante")
            .AppendLine("      ,V.ImporteTotal")
            .AppendLine("      ,(CASE WHEN K.IdEmbarcacion IS NULL THEN 'S' ELSE 'N' END) AS EsInversionista")
            .AppendLine("  FROM Cargos K")
            If tomaFoto Then
                .AppendLine("  LEFT JOIN LiquidacionesClientes C ON C.IdCliente = K.IdCliente AND C.PeriodoLiquidacion = K.PeriodoLiquidacion AND (C.TipoLiquidacion = 'U' OR C.TipoLiquidacion = 'E')")
                .AppendLine("  LEFT JOIN LiquidacionesCategorias CAT ON CAT.IdCategoria = C.IdCategoria AND CAT.PeriodoLiquidacion = K.PeriodoLiquidacion AND (CAT.TipoLiquidacion = 'U' OR CAT.TipoLiquidacion = 'E')")
                .AppendLine("  LEFT JOIN LiquidacionesEmbarcaciones E ON E.IdEmbarcacion = K.IdEmbarcacion AND E.PeriodoLiquidacion = K.PeriodoLiquidacion AND (E.TipoLiquidacion = 'U' OR E.TipoLiquidacion = 'E')")
                .AppendLine("  LEFT JOIN LiquidacionesCategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion AND CE.PeriodoLiquidacion = K.PeriodoLiquidacion AND (CE.TipoLiquidacion = 'U' OR CE.TipoLiquidacion = 'E')")
            Else
                .AppendLine("  LEFT JOIN Clientes C ON C.IdCliente = K.IdCliente")
                .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
                .AppendLine("  LEFT JOIN Embarcaciones E ON E.IdEmbarcacion = K.IdEmbarcacion")
                .AppendLine("  LEFT JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            End If
            ' INNER JOIN with OR: the two parenthesized groups are alternatives, each requiring
            ' all five voucher fields to match.
            .AppendLine(" INNER JOIN Ventas V ON (K.IdSucursal = V.IdSucursal")
            .AppendLine("                     AND K.IdTipoComprobanteExpensa = V.IdTipoComprobante")
            .AppendLine("                     AND K.LetraExpensa = V.LetraComprobante")
            .AppendLine("                     AND K.CentroEmisorExpensa = V.CentroEmisor")
            .AppendLine("                     AND K.NumeroComprobanteExpensa = V.NumeroComprobante)")
            .AppendLine("                     OR (K.IdSucursal = V.IdSucursal")
            .AppendLine("                     AND K.IdTipoComprobanteAlquiler = V.IdTipoComprobante")
            .AppendLine("                     AND K.LetraAlquiler = V.LetraComprobante")
            .AppendLine("                     AND K.CentroEmisorAlquiler = V.CentroEmisor")
            .AppendLine("                     AND K.NumeroComprobanteAlquiler = V.NumeroComprobante)")
            .AppendLine(" WHERE K.PeriodoLiquidacion = " + Periodo.ToString)

            If IdCliente > 0 Then
                .AppendLine("  AND K.IdCliente = " & IdCliente.ToString)
            End If
            If IdCategoriaCliente > 0 Then
                .AppendLine("  AND C.IdCategoria = " + IdCategoriaCliente.ToString)
            End If
            If IdCategoriaEmbarcacion > 0 Then
                .AppendLine("  AND E.IdCategoriaEmbarcacion = " + IdCategoriaEmbarcacion.ToString)
            End If
            If Not ConEmbarcacion = "TODOS" Then
                ' IIf returns Object, hence the ToString; the empty branch leaves two spaces
                ' before NULL, which SQL accepts.
                .AppendLine("      AND K.IdEmbarcacion IS " + IIf(ConEmbarcacion = "SI", "NOT", "").ToString + " NULL")
            End If
            If Not String.IsNullOrEmpty(ComenzarPorNombreCliente) Then
                ' Names equal to or sorting after the given text are kept, following the database
                ' collation, so "M" lists clients from M onward rather than only names starting
                ' with M.
                .AppendLine("  AND C.NombreCliente > = '" & ComenzarPorNombreCliente.Replace("'", "''") & "'")
            End If

            .AppendLine(" ORDER BY EsInversionista, C.NombreCliente, E.NombreEmbarcacion")
        End With

        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Detail rows per bed for owner settlement. The ORDER BY is added here because the shared
    ''' query is also used as a derived table, where SQL Server does not accept ORDER BY without
    ''' TOP.
    ''' </summary>
    Public Function GetLiquidacionParaPropietarios(ByVal Periodo As Integer) As DataTable
        Return GetDataTable(GetLiquidacionParaPropietariosQuery(Periodo) + " ORDER BY CM.CodigoCama")
    End Function
    ''' <summary>
    ''' One row per bed group. TotalAlquiler, TotalALiquidar, TotalDistribuir, ImporteDistribuir and
    ''' CantidadCamas come from per-group subqueries, so they repeat identically on every bed row of
    ''' a group; MAX just picks that value, and ISNULL shows 0 for groups where a subquery found
    ''' nothing.
    ''' </summary>
    Public Function GetLiquidacionParaPropietariosTotales(ByVal Periodo As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT DETALLE.IdGrupoCama")
            .AppendLine("      ,DETALLE.NombreGrupoCama")
            .AppendLine("      ,ISNULL(MAX(DETALLE.TotalAlquiler), 0) AS TotalAlquiler")
            .AppendLine("      ,ISNULL(MAX(DETALLE.TotalALiquidar), 0) AS TotalALiquidar")
            .AppendLine("      ,ISNULL(MAX(DETALLE.TotalDistribuir), 0) AS TotalDistribuir")
            .AppendLine("      ,ISNULL(MAX(DETALLE.ImporteDistribuir), 0) AS ImporteDistribuir")
            .AppendLine("      ,ISNULL(MAX(DETALLE.CantidadCamas), 0) AS CantidadCamas")
            .AppendLine("  FROM(")
            ' The detail query is nested as text, so it must stay a single SELECT without ORDER BY
            ' for this wrapper to be valid.
            .AppendLine(GetLiquidacionParaPropietariosQuery(Periodo))
            .AppendLine("       ) DETALLE")
            .AppendLine(" GROUP BY DETALLE.IdGrupoCama, DETALLE.NombreGrupoCama, DETALLE.NombreGrupoCama")
        End With
        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Returns the SQL text, without running it, of the per-bed owner detail for a period. Starting
    ''' from beds used in charges, it needs a link flagged for charges, the owner's client and
    ''' category, a bed group and a charge of that client on that bed in the period. Boat, occupant
    ''' and group totals are left joins, so missing ones show as NULL.
    ''' </summary>
    Public Function GetLiquidacionParaPropietariosQuery(ByVal Periodo As Integer) As String
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT CM.IdCama")
            .AppendLine("      ,CM.CodigoCama")
            .AppendLine("      ,CCM.NombreCategoriaCama")
            .AppendLine("      ,C.IdCliente")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CAT.NombreCategoria")
            .AppendLine("      ,C2.IdCliente AS IdClienteInquilino")
            .AppendLine("      ,C2.CodigoCliente AS CodigoClienteInquilino")
            .AppendLine("      ,C2.NombreCliente AS NombreClienteInquilino")
            .AppendLine("      ,CAT2.NombreCategoria AS NombreCategoriaInquilino")
            .AppendLine("      ,E.IdEmbarcacion")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,CE.NombreCategoriaEmbarcacion")
            .AppendLine("      ,CM.IdGrupoCama")
            .AppendLine("      ,G.NombreGrupoCama")
            .AppendLine("      ,KT.TotalAlquiler")
            .AppendLine("      ,CL.TotalALiquidar")
            ' TotalDistribuir = group rent − expenses to settle; ImporteDistribuir divides it by
            ' the group's bed count: 1000 − 200 = 800 over 8 beds gives 100.00 per bed. If the
            ' group has no pending expenses, TotalALiquidar is NULL and both results are NULL.
            .AppendLine("      ,(KT.TotalAlquiler - CL.TotalALiquidar) AS TotalDistribuir")
            .AppendLine("      ,CONVERT(decimal(12,2), (KT.TotalAlquiler - CL.TotalALiquidar) / CNT.CNT) AS ImporteDistribuir")
            .AppendLine("      ,CNT.CNT AS CantidadCamas")
            .AppendLine("      ,K.IdCargo")
            .AppendLine("      ,K.IdSucursal")
            .AppendLine("      ,K.IdTipoComprobanteInversionista")
            .AppendLine("      ,K.LetraInversionista")
            .AppendLine("      ,K.CentroEmisorInversionista")
            .AppendLine("      ,K.NumeroComprobanteInversionista")
            ' Only beds flagged SeUtilizaEnCargos enter the detail, and the bed count below uses
            ' the same flag, so each group's amount is divided among exactly the beds listed.
            .AppendLine("  FROM (SELECT * FROM Camas AS CM WHERE CM.SeUtilizaEnCargos = 1) AS CM")
            .AppendLine(" INNER JOIN CamasClientes AS CC ON CC.IdCama = CM.IdCama AND CC.Cargos = 1")
            .AppendLine(" INNER JOIN Clientes AS C ON C.IdCliente = CC.IdCliente")
            .AppendLine(" INNER JOIN Categorias AS CAT ON CAT.IdCategoria = C.IdCategoria")
            .AppendLine(" INNER JOIN CategoriasCamas AS CCM ON CCM.IdCategoriaCama = CM.IdCategoriaCama")
            .AppendLine(" INNER JOIN GruposCamas G ON G.IdGrupoCama = CM.IdGrupoCama")
            ' The charge join uses the period twice in this query, here and in the rent subquery,
            ' both through AppendFormat with the integer inserted as is.
            .AppendFormat(" INNER JOIN Cargos K ON K.IdCliente = CC.IdCliente AND K.IdCama = CM.IdCama AND K.PeriodoLiquidacion = {0}", Periodo).AppendLine()
            .AppendLine("  LEFT JOIN Embarcaciones AS E ON E.IdCama = CM.IdCama")
            .AppendLine("  LEFT JOIN CategoriasEmbarcaciones AS CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            ' The occupant is the client linked to the bed as boat user; a bed with more than one
            ' such link repeats its detail row once per occupant.
            .AppendLine("  LEFT JOIN CamasClientes AS CC2 ON CC2.IdCama = CM.IdCama AND CC2.UsuarioEmbarcacion = 1")
            .AppendLine("  LEFT JOIN Clientes AS C2 ON C2.IdCliente = CC2.IdCliente")
            .AppendLine("  LEFT JOIN Categorias AS CAT2 ON CAT2.IdCategoria = C2.IdCategoria")
            ' Group rent is the sum of ImporteAlquiler of every charge of the period in that
            ' group, regardless of the owner filters applied to the detail rows.
            .AppendLine("  LEFT JOIN (SELECT K.IdGrupoCama, SUM(K.ImporteAlquiler) AS TotalAlquiler ")
            .AppendFormat("               FROM Cargos AS K WHERE K.PeriodoLiquidacion = {0} GROUP BY K.IdGrupoCama) AS KT ON KT.IdGrupoCama = CM.IdGrupoCama", Periodo).AppendLine()
            ' Each pending purchase settlement (PeriodoLiquidacion IS NULL) is split among groups
            ' in proportion to the group's share of the purchase: ImporteALiquidar × group amount
            ' ÷ sum of the four net amounts. Settling 500 of a purchase with nets totalling 1000,
            ' of which 300 go to the group, gives 150.00.
            .AppendLine("  LEFT JOIN (SELECT CD.IdGrupoCama, CONVERT(decimal(14,2), SUM(CL.ImporteALiquidar * CD.Importe / (C.Neto105 + C.Neto210 + C.Neto270 + C.NetoNoGravado))) AS TotalALiquidar FROM ComprasLiquidaciones AS CL")
            .AppendLine("              INNER JOIN Compras AS C ON C.IdSucursal = CL.IdSucursal AND C.IdTipoComprobante = CL.IdTipoComprobante AND C.Letra = CL.Letra AND C.CentroEmisor = CL.CentroEmisor AND C.NumeroComprobante = CL.NumeroComprobante AND C.IdProveedor = CL.IdProveedor")
            .AppendLine("              INNER JOIN ComprasDistribucionPorGrupo AS CD ON CD.IdSucursal = C.IdSucursal AND CD.IdTipoComprobante = C.IdTipoComprobante AND CD.Letra = C.Letra AND CD.CentroEmisor = C.CentroEmisor AND CD.NumeroComprobante = C.NumeroComprobante AND CD.IdProveedor = C.IdProveedor")
            .AppendLine("              WHERE CL.PeriodoLiquidacion IS NULL")
            .AppendLine("              GROUP BY CD.IdGrupoCama) AS CL ON CL.IdGrupoCama = CM.IdGrupoCama")
            ' Bed count per group, only for beds used in charges and with a group; this is the
            ' divisor of ImporteDistribuir.
            .AppendLine("  LEFT JOIN (SELECT CM.IdGrupoCama, COUNT(1) AS CNT FROM Camas AS CM WHERE CM.SeUtilizaEnCargos = 1 AND CM.IdGrupoCama IS NOT NULL GROUP BY CM.IdGrupoCama) AS CNT ON CNT.IdGrupoCama = CM.IdGrupoCama")
        End With
        Return stb.ToString
    End Function
    ''' <summary>
    ''' Investor charges of a period (charges without a boat) with their expensa and investor
    ''' vouchers and the share saldo split. tomaFoto reads client and categories from the period
    ''' snapshot for type 'U' or 'E'; share counts always come from the live share tables.
    ''' </summary>
    Public Function GetLiquidacionParaInversionistas(ByVal Periodo As Integer, ByVal tomaFoto As Boolean) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT K.PeriodoLiquidacion")
            .AppendLine("      ,K.IdCargo")
            .AppendLine("      ,K.IdCliente")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,ISNULL(CAT1.NombreCategoria, CAT.NombreCategoria) AS NombreCategoria")
            .AppendLine("      ,K.CantAcciones")
            ' Same bed-first split as in GetNuevaLiquidacion: with 3 shares of 22, 2 others and 4
            ' beds assigned, SaldoCantidad22 is 0 and SaldoCantidadOtros is 1.
            .AppendLine("      ,CASE WHEN A.Cantidad22 - CamasAsignadas < 0 THEN 0 ELSE A.Cantidad22 - CamasAsignadas END AS SaldoCantidad22")
            .AppendLine("      ,A.CantidadOtros - (CamasAsignadas - (A.Cantidad22 - (CASE WHEN A.Cantidad22 - CamasAsignadas < 0 THEN 0 ELSE A.Cantidad22 - CamasAsignadas END))) AS SaldoCantidadOtros")
            ' Before the investor voucher exists the mandate date is read from the client row;
            ' once it exists, the date stored in the charge is used.
            .AppendLine("      ,CASE WHEN K.IdTipoComprobanteInversionista is null THEN C.FechaFirmaMandato ELSE K.FechaFirmaMandato END As FechaFirmaMandato")
            .AppendLine("      ,K.IdSucursal")
            .AppendLine("      ,K.IdTipoComprobanteExpensa")
            .AppendLine("      ,K.LetraExpensa")
            .AppendLine("      ,K.CentroEmisorExpensa")
            .AppendLine("      ,K.NumeroComprobanteExpensa")
            .AppendLine("      ,VE.ImporteTotal AS ImporteTotalExpensas")
            .AppendLine("      ,K.IdTipoComprobanteInversionista")
            .AppendLine("      ,K.LetraInversionista")
            .AppendLine("      ,K.CentroEmisorInversionista")
            .AppendLine("      ,K.NumeroComprobanteInversionista")
            ' The investor voucher total is shown with its sign reversed: a sale total of 250
            ' comes out as −250, and −250 as 250.
            .AppendLine("      ,VI.ImporteTotal*(-1) AS ImporteTotalInversionista")
            .AppendLine("      ,K.LargoAccion")
            .AppendLine("  FROM Cargos K")
            If tomaFoto Then
                .AppendLine("  LEFT JOIN LiquidacionesClientes C ON C.IdCliente = K.IdCliente AND C.PeriodoLiquidacion = K.PeriodoLiquidacion AND (C.TipoLiquidacion = 'U' OR C.TipoLiquidacion = 'E')")
                .AppendLine("  LEFT JOIN LiquidacionesCategorias CAT ON CAT.IdCategoria = C.IdCategoria AND CAT.PeriodoLiquidacion = K.PeriodoLiquidacion AND (CAT.TipoLiquidacion = 'U' OR CAT.TipoLiquidacion = 'E')")
                .AppendLine("  LEFT JOIN LiquidacionesCategorias CAT1 ON CAT1.IdCategoria = CAT.IdCategoriaInversionista AND CAT1.PeriodoLiquidacion = K.PeriodoLiquidacion AND (CAT1.TipoLiquidacion = 'U' OR CAT1.TipoLiquidacion = 'E')")
            Else
                .AppendLine("  LEFT JOIN Clientes C ON C.IdCliente = K.IdCliente")
                .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
                .AppendLine("  LEFT JOIN Categorias CAT1 ON CAT1.IdCategoria = CAT.IdCategoriaInversionista")
            End If
            .AppendLine(" LEFT OUTER JOIN Ventas VE ON (K.IdSucursal = VE.IdSucursal")
            .AppendLine("                      AND K.IdTipoComprobanteExpensa = VE.IdTipoComprobante")
            .AppendLine("                      AND K.LetraExpensa = VE.LetraComprobante")
            .AppendLine("                      AND K.CentroEmisorExpensa = VE.CentroEmisor")
            .AppendLine("                      AND K.NumeroComprobanteExpensa = VE.NumeroComprobante)")
            .AppendLine(" LEFT OUTER JOIN Ventas VI ON (K.IdSucursal = VI.IdSucursal")
            .AppendLine("                           AND K.IdTipoComprobanteInversionista = VI.IdTipoComprobante")
            .AppendLine("                           AND K.LetraInversionista = VI.LetraComprobante")
            .AppendLine("                           AND K.CentroEmisorInversionista = VI.CentroEmisor")
            .AppendLine("                           AND K.NumeroComprobanteInversionista = VI.NumeroComprobante)")
            .AppendLine("  LEFT JOIN (SELECT IdCliente, SUM(Cantidad22) Cantidad22, SUM(CantidadOtros) AS CantidadOtros")
            .AppendLine("               FROM (SELECT AC.IdCliente, COUNT(1) AS Cantidad22, 0 AS CantidadOtros")
            .AppendLine("                       FROM Acciones A INNER JOIN AccionesClientes AC ON AC.IdAccion = A.IdAccion")
            .AppendLine("                      INNER JOIN CategoriasAcciones CA ON CA.IdCategoriaAccion = A.IdCategoriaAccion")
            .AppendLine("                      WHERE CA.Pies = 22 AND AC.Tipo = 'T' GROUP BY AC.IdCliente")
            .AppendLine("         UNION")
            .AppendLine("                     SELECT AC.IdCliente, 0 AS Cantidad22, COUNT(1) AS CantidadOtros")
            .AppendLine("                       FROM Acciones A INNER JOIN AccionesClientes AC ON AC.IdAccion = A.IdAccion")
            .AppendLine("                      INNER JOIN CategoriasAcciones CA ON CA.IdCategoriaAccion = A.IdCategoriaAccion")
            .AppendLine("                      WHERE CA.Pies <> 22 AND AC.Tipo = 'T' GROUP BY AC.IdCliente) AS Acciones GROUP BY IdCliente) AS A ON A.IdCliente = C.IdCliente")
            .AppendLine(" WHERE K.PeriodoLiquidacion = " + Periodo.ToString)
            .AppendLine("   AND K.IdEmbarcacion IS NULL")
            ' Ordered by charge id, the order in which the charges were stored, not by name.
            .AppendLine(" ORDER BY K.IdCargo")
        End With
        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Investor charges across an inclusive range of periods, optionally for one client code (only
    ''' when above 0). Everything comes from Cargos and the two voucher joins, so names, category
    ''' and mandate date are those stored in each charge.
    ''' </summary>
    Public Function GetInformeLiquidacionParaInversionistas(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal CodigoCliente As Long) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT K.PeriodoLiquidacion")
            .AppendLine("      ,K.IdCliente")
            .AppendLine("      ,K.CodigoCliente")
            .AppendLine("      ,K.NombreCliente")
            .AppendLine("      ,K.NombreCategoria")
            .AppendLine("      ,K.CantAcciones")
            .AppendLine("      ,K.FechaFirmaMandato")
            .AppendLine("      ,K.IdSucursal")
            .AppendLine("      ,K.IdTipoComprobanteExpensa")
            .AppendLine("      ,K.LetraExpensa")
            .AppendLine("      ,K.CentroEmisorExpensa")
            .AppendLine("      ,K.NumeroComprobanteExpensa")
            .AppendLine("      ,VE.ImporteTotal AS ImporteTotalExpensas")
            .AppendLine("      ,K.IdTipoComprobanteInversionista")
            .AppendLine("      ,K.LetraInversionista")
            .AppendLine("      ,K.CentroEmisorInversionista")
            .AppendLine("      ,K.NumeroComprobanteInversionista")
            .AppendLine("      ,VI.ImporteTotal*(-1) AS ImporteTotalInversionista")
            .AppendLine("  FROM Cargos K")
            .AppendLine(" LEFT OUTER JOIN Ventas VE ON (K.IdSucursal = VE.IdSucursal")
            .AppendLine("                      AND K.IdTipoComprobanteExpensa = VE.IdTipoComprobante")
            .AppendLine("                      AND K.LetraExpensa = VE.LetraComprobante")
            .AppendLine("                      AND K.CentroEmisorExpensa = VE.CentroEmisor")
            .AppendLine("                      AND K.NumeroComprobanteExpensa = VE.NumeroComprobante)")
            .AppendLine(" LEFT OUTER JOIN Ventas VI ON (K.IdSucursal = VI.IdSucursal")
            .AppendLine("                           AND K.IdTipoComprobanteInversionista = VI.IdTipoComprobante")
            .AppendLine("                           AND K.LetraInversionista = VI.LetraComprobante")
            .AppendLine("                           AND K.CentroEmisorInversionista = VI.CentroEmisor")
            .AppendLine("                           AND K.NumeroComprobanteInversionista = VI.NumeroComprobante)")
            .AppendLine(" WHERE K.PeriodoLiquidacion >= " + PeriodoDesde.ToString)
            .AppendLine("   AND K.PeriodoLiquidacion <= " + PeriodoHasta.ToString)
            ' Filters on the client code stored in the charge, not on the client table.
            If CodigoCliente > 0 Then
                .AppendLine("   AND K.CodigoCliente = " + CodigoCliente.ToString)
            End If

            .AppendLine("   AND K.IdEmbarcacion IS NULL")
            .AppendLine(" ORDER BY K.IdCargo")
        End With
        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Records or clears the gains payment for a period. A date later than 1900-01-01 is written,
    ''' anything else gives NULL; each per-share amount is written when it has a value and set to
    ''' NULL when it is Nothing, independently of the other. Only executed, not passed to
    ''' Sincroniza_I.
    ''' </summary>
    Public Sub Liquidaciones_U_PagoGanancias(ByVal Periodo As Integer, ByVal fecha As Date, ByVal pagoAdicionalPorAccion As Nullable(Of Decimal), ByVal pagoAdicionalPorAccionOtros As Nullable(Of Decimal))

        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("UPDATE Liquidaciones")
            If fecha > Date.Parse("1900-01-01") Then
                .AppendLine("   SET FechaPagoGanancias = '" + Comunes.ObtenerFecha(fecha, True, False) + "'")
            Else
                .AppendLine("   SET FechaPagoGanancias = NULL")
            End If

            If Not pagoAdicionalPorAccion Is Nothing Then
                ' AppendFormat prints the Decimal with the current culture's formatting, the same
                ' as the ToString used elsewhere; AppendLine then ends the line.
                .AppendFormat("   , ImporteGananciasAdicPorAccion = {0}", pagoAdicionalPorAccion.Value).AppendLine()
            Else
                .AppendLine("   , ImporteGananciasAdicPorAccion = NULL")
            End If

            If Not pagoAdicionalPorAccionOtros Is Nothing Then
                .AppendFormat("   , ImporteAdicionalPorAccionOtros = {0}", pagoAdicionalPorAccionOtros.Value).AppendLine()
            Else
                .AppendLine("   , ImporteAdicionalPorAccionOtros = NULL")
            End If

            .AppendLine(" WHERE PeriodoLiquidacion = " + Periodo.ToString)
        End With

        Execute(stb.ToString)

    End Sub
    ''' <summary>
    ''' Tax contained in each detail amount of the period, summed per rate. Non-taxed concepts get
    ''' rate 0 and tax 0; the others use the PRODUCTOIVA parameter as a percentage and extract tax
    ''' from a tax-inclusive amount: amount ÷ (1 + rate/100) × rate/100, so 110 at rate 10 gives
    ''' 10.00. Without that parameter row the rate and tax are NULL.
    ''' </summary>
    Public Function TotalesIVAs(ByVal Periodo As Integer) As DataTable
        Dim stb As New StringBuilder

        With stb
            ' Grouping by the rate gives one row per distinct rate, usually 0 for non-taxed
            ' concepts and the parameter rate for the rest.
            .AppendLine("SELECT TOTALES.IVA, SUM(TOTALES.ImporteIva) AS ImporteIva")
            .AppendLine("  FROM (SELECT (CASE WHEN C.EsNogravado = 1 THEN 0 ELSE CONVERT(decimal(7,2), P.ValorParametro) END) AS IVA")
            .AppendLine("			  ,(CASE WHEN C.EsNogravado = 1 THEN 0 ELSE CONVERT(decimal(14,2), LD.ImporteConcepto / (1 + (CONVERT(decimal, P.ValorParametro) / 100)) * (CONVERT(decimal, P.ValorParametro) / 100)) END) AS ImporteIva")
            .AppendLine("		  FROM LiquidacionesDetalle AS LD")
            .AppendLine("		 INNER JOIN Conceptos AS C ON C.IdRubroConcepto = LD.IdRubroConcepto AND C.IdConcepto = LD.IdConcepto")
            .AppendLine("		  LEFT JOIN Parametros AS P ON P.IdParametro = 'PRODUCTOIVA'")
            .AppendFormat("		 WHERE LD.PeriodoLiquidacion = {0}) AS TOTALES", Periodo).AppendLine()
            .AppendLine("	GROUP BY TOTALES.IVA")
        End With
        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Net totals per rate: ImporteDistribuido is summed as is, with the same 0-or-parameter rate
    ''' classification as TotalesIVAs.
    ''' </summary>
    Public Function TotalesNetos(ByVal Periodo As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT TOTALES.IVA, SUM(TOTALES.ImporteNeto) AS ImporteNeto")
            .AppendLine("  FROM (SELECT (CASE WHEN C.EsNogravado = 1 THEN 0 ELSE CONVERT(decimal(7,2), P.ValorParametro) END) AS IVA")
            .AppendLine("			      ,LD.ImporteDistribuido AS ImporteNeto")
            .AppendLine("		  FROM LiquidacionesDetalle AS LD")
            .AppendLine("		 INNER JOIN Conceptos AS C ON C.IdRubroConcepto = LD.IdRubroConcepto AND C.IdConcepto = LD.IdConcepto")
            .AppendLine("		  LEFT JOIN Parametros AS P ON P.IdParametro = 'PRODUCTOIVA'")
            .AppendFormat("		 WHERE LD.PeriodoLiquidacion = {0}) AS TOTALES", Periodo).AppendLine()
            .AppendLine("	GROUP BY TOTALES.IVA")
        End With
        Return GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Net amounts per nave and rate. The inner query splits each settled purchase of the period
    ''' among common areas in proportion to the area's distribution amount over the purchase's four
    ''' net amounts, keeping only areas tied to a nave; the outer query sums those per nave and
    ''' rate.
    ''' </summary>
    Public Function TotalesNetosMultiNave(ByVal Periodo As Integer) As DataTable

        Dim stb As New StringBuilder("")
        With stb
            ' AppendFormat is used here with no arguments, so the text is appended as is; a brace
            ' added to these lines would be read as a format item and would need doubling.
            .AppendFormat("SELECT TOTALES.IdNave, TOTALES.NombreNave, TOTALES.IVA, SUM(TOTALES.Importe) AS ImporteNeto").AppendLine()
            .AppendFormat("  FROM (").AppendLine()
            .AppendFormat(" SELECT CDE.IdAreaComun,").AppendLine()
            .AppendFormat("        AC.NombreAreaComun,").AppendLine()
            .AppendFormat("        N.IdNave,").AppendLine()
            .AppendFormat("        N.NombreNave,").AppendLine()
            .AppendFormat("        ML.idProveedor, ").AppendLine()
            ' The ratio is converted to DECIMAL(9,8) before multiplying and each product to
            ' DECIMAL(9,2) before summing: 500 × (300 ÷ 1000 = 0.30000000) = 150.00.
            .AppendFormat("        SUM(CONVERT(DECIMAL(9,2), ML.ImporteALiquidar * CONVERT(DECIMAL(9,8), CDE.Importe / (C.NetoNoGravado + C.Neto210 + C.Neto105 + C.Neto270)))) Importe,").AppendLine()
            .AppendFormat("        ML.IdSucursal, ").AppendLine()
            .AppendFormat("        ML.IdTipoComprobante,").AppendLine()
            .AppendFormat("        ML.Letra, ").AppendLine()
            .AppendFormat("        ML.CentroEmisor,").AppendLine()
            .AppendFormat("        ML.NumeroComprobante,").AppendLine()
            .AppendFormat("        (CASE WHEN CO.EsNogravado = 1 THEN 0 ELSE CONVERT(decimal(7,2), P.ValorParametro) END) AS IVA").AppendLine()
            .AppendFormat("   FROM ComprasLiquidaciones ML").AppendLine()
            .AppendFormat("  INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = ML.IdTipoComprobante").AppendLine()
            .AppendFormat("  INNER JOIN ComprasDistribucionExpensas CDE ON CDE.IdSucursal = ML.IdSucursal").AppendLine()
            .AppendFormat("                                            AND CDE.IdTipoComprobante = ML.IdTipoComprobante").AppendLine()
            .AppendFormat("                                            AND CDE.Letra = ML.Letra").AppendLine()
            .AppendFormat("                                            AND CDE.CentroEmisor = ML.CentroEmisor").AppendLine()
            .AppendFormat("                                            AND CDE.NumeroComprobante = ML.NumeroComprobante").AppendLine()
            .AppendFormat("                                            AND CDE.idProveedor = ML.idProveedor").AppendLine()
            .AppendFormat("  INNER JOIN Compras AS C ON C.IdSucursal = ML.IdSucursal").AppendLine()
            .AppendFormat("                         AND C.IdTipoComprobante = ML.IdTipoComprobante").AppendLine()
            .AppendFormat("                         AND C.Letra = ML.Letra").AppendLine()
            .AppendFormat("                         AND C.CentroEmisor = ML.CentroEmisor").AppendLine()
            .AppendFormat("                         AND C.NumeroComprobante = ML.NumeroComprobante").AppendLine()
            .AppendFormat("                         AND C.idProveedor = ML.idProveedor").AppendLine()
            .AppendFormat("  INNER JOIN AreasComunes AC ON AC.IdAreaComun = CDE.IdAreaComun").AppendLine()
            .AppendFormat("  INNER JOIN Naves N ON N.IdNave = AC.IdNave").AppendLine()
            ' Concepts are matched on IdConcepto alone, whereas TotalesIVAs and TotalesNetos also
            ' match IdRubroConcepto.
            .AppendFormat("  INNER JOIN Conceptos AS CO ON CO.IdConcepto = ML.IdConcepto").AppendLine()
            .AppendFormat("   LEFT JOIN Parametros AS P ON P.IdParametro = 'PRODUCTOIVA'").AppendLine()
            .AppendFormat("  WHERE ML.PeriodoLiquidacion = {0}", Periodo).AppendLine()
            .AppendFormat("    AND AC.IdNave IS NOT NULL").AppendLine()
            ' Grouping per area and purchase voucher keeps each voucher's share rounded on its own
            ' before the per-nave sum.
            .AppendFormat("  GROUP BY CDE.IdAreaComun, AC.NombreAreaComun, N.IdNave, N.NombreNave, ML.IdSucursal, ML.IdTipoComprobante, ML.Letra, ML.CentroEmisor, ML.NumeroComprobante, ML.IdProveedor, CO.EsNogravado, P.ValorParametro").AppendLine()
            .AppendFormat(") AS TOTALES").AppendLine()
            .AppendFormat("	GROUP BY TOTALES.IdNave, TOTALES.NombreNave, TOTALES.IVA").AppendLine()
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Total collected by receipts of a voucher group between two dates, with each amount
    ''' multiplied by its voucher type's CoeficienteValores so that the signs follow the voucher
    ''' type. The result is one row; with no matching receipt its total is NULL.
    ''' </summary>
    Public Function TotalCobroPorAlquiler(ByVal grupo As String, ByVal fechaDesde As Date, ByVal fechaHasta As Date) As DataTable
        Dim stb As New StringBuilder()

        With stb
            .AppendFormat("SELECT SUM(CC.ImporteTotal * TC.CoeficienteValores) AS ImporteTotal").AppendLine()
            .AppendFormat("  FROM CuentasCorrientes CC").AppendLine()
            .AppendFormat(" INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CC.IdTipoComprobante").AppendLine()
            .AppendFormat(" WHERE TC.EsRecibo = 1").AppendLine()
            ' The group text has quotes doubled and Nothing turned into an empty string before
            ' being written into the literal.
            .AppendFormat("   AND TC.Grupo = '{0}'", If(grupo, String.Empty).Replace("'", "''")).AppendLine()
            .AppendFormat("   AND CC.Fecha >= '{0}'", Comunes.ObtenerFecha(fechaDesde, True, False)).AppendLine()
            .AppendFormat("   AND CC.Fecha <= '{0}'", Comunes.ObtenerFecha(fechaHasta, True, False)).AppendLine()
        End With

        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Lists the share sizes with their distribution coefficients, one row per distinct pair, plus
    ''' a Cantidad column fixed at 0. tomaFoto reads the period snapshot filtered by period and
    ''' tipoLiquidacion; otherwise the live categories are read and both of those arguments are
    ''' ignored.
    ''' </summary>
    Public Function TotalAccionesPorTamanio(ByVal periodo As Integer, ByVal tipoLiquidacion As String, tomaFoto As Boolean) As DataTable

        Dim stb As New StringBuilder

        With stb
            ' Column aliases are taken from LiquidacionPagoPorAccion.Columnas member names, so
            ' renaming an enum member renames the result column that callers read.
            .AppendFormat("SELECT CA.Pies AS {0}", LiquidacionPagoPorAccion.Columnas.Pies.ToString).AppendLine()
            .AppendFormat("      ,CA.CoeficienteDistribucionExpensas AS {0}", LiquidacionPagoPorAccion.Columnas.Coeficiente.ToString).AppendLine()
            .AppendFormat("      ,0 AS {0}", LiquidacionPagoPorAccion.Columnas.Cantidad.ToString).AppendLine()
            If tomaFoto = False Then
                .AppendFormat("  FROM CategoriasAcciones CA").AppendLine()
            Else
                .AppendFormat("  FROM LiquidacionesCategoriasAcciones CA").AppendLine()
            End If

            ' WHERE 1 = 1 lets the optional snapshot conditions start with AND whether or not they
            ' are added.
            .AppendFormat(" WHERE 1 = 1").AppendLine()
            If tomaFoto = True Then
                .AppendFormat("   AND CA.PeriodoLiquidacion = {0}", periodo).AppendLine()
                .AppendFormat("   AND CA.TipoLiquidacion = '{0}'", If(tipoLiquidacion, String.Empty).Replace("'", "''")).AppendLine()
            End If
            ' GROUP BY without aggregates removes duplicate size and coefficient pairs, which
            ' matters in snapshot mode where several share categories can share both values.
            .AppendFormat(" GROUP BY CA.Pies, CA.CoeficienteDistribucionExpensas").AppendLine()
        End With
        Return GetDataTable(stb.ToString)
    End Function

End Class
