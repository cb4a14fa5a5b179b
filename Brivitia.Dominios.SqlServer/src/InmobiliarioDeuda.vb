Imports Brivitia.Datos
Imports Brivitia.SqlServer

''' <summary>
''' The periods owed on a real-estate account (table InmobiliarioDeuda), keyed Partida +
''' IdTipoImpuesto + IdMunicipio + Periodo: the same operations as Deudas, for Inmobiliario.
''' </summary>
Public Class InmobiliarioDeuda
    Inherits Comunes

    ''' <summary>
    ''' Every query built by Consultar selects this column list, so all the query methods return
    ''' tables with the same columns. A column added here appears in all of them.
    ''' </summary>
    Private Const Columnas As String = "Partida, IdTipoImpuesto, IdMunicipio, Periodo, Deuda, FechaCobro, FechaPago, ImporteAproximado, ImporteCobrado, DarDeBaja, FechaActualizadoAl, FechaUltimaModificacion, FechaCarta1, FechaCarta2, FechaCarta3, FechaLiquidacion, Importa"
    Private Const Clave As String = " WHERE Partida = @Partida AND IdTipoImpuesto = @IdTipoImpuesto AND IdMunicipio = @IdMunicipio"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>A date left unset (Nothing) is stored as NULL.</summary>
    Private Shared Function Fecha(ByVal valor As Date) As Object
        ' Comparing a Date to Nothing tests for Date.MinValue (0001-01-01). That unset value is
        ' sent as DBNull, so the column becomes NULL instead of holding a year-1 date.
        If valor = Nothing Then Return DBNull.Value
        Return valor
    End Function

    Private Function Consultar(ByVal sql As String, ByVal ParamArray pares() As Object) As DataTable
        Return ConsultarConParametros(_da, "SELECT " & Columnas & " FROM InmobiliarioDeuda" & sql, pares)
    End Function

    Public Sub InmobiliarioDeuda_I(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal Deuda As Decimal)
        ' A new period starts with DarDeBaja 0, Importa 1 and the current time as
        ' FechaUltimaModificacion. The payment, collection and letter columns are not in the
        ' column list, so they start unset until InmobiliarioDeuda_U or InmobiliarioDeuda_UInforme
        ' writes them.
        EjecutarConParametros(_da, "INSERT INTO InmobiliarioDeuda (Partida, IdTipoImpuesto, IdMunicipio, Periodo, Deuda, DarDeBaja, Importa, FechaUltimaModificacion) VALUES (@Partida, @IdTipoImpuesto, @IdMunicipio, @Periodo, @Deuda, 0, 1, @Ahora)",
                              "@Partida", Partida, "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio, "@Periodo", Periodo, "@Deuda", Deuda, "@Ahora", Date.Now)
    End Sub

    Public Sub InmobiliarioDeuda_U(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal Deuda As Decimal,
                                   ByVal FechaCobro As Date, ByVal FechaPago As Date, ByVal ImporteAproximado As Decimal, ByVal ImporteCobrado As Decimal, ByVal DarDeBaja As Boolean,
                                   ByVal FechaActualizadoAl As Date, ByVal FechaUltimaModificacion As Date, ByVal FechaCarta1 As Date, ByVal FechaCarta2 As Date, ByVal FechaCarta3 As Date,
                                   ByVal FechaLiquidacion As Date, ByVal Importa As Boolean)
        ' Every non-key column is overwritten, so the caller must pass the whole row, not only the
        ' changed fields. Each date goes through Fecha, so an unset date clears its column to
        ' NULL. Amounts and Booleans are always written. If no row has this key, nothing changes.
        EjecutarConParametros(_da, "UPDATE InmobiliarioDeuda SET Deuda = @Deuda, FechaCobro = @FechaCobro, FechaPago = @FechaPago, ImporteAproximado = @ImporteAproximado, ImporteCobrado = @ImporteCobrado, DarDeBaja = @DarDeBaja, FechaActualizadoAl = @FechaActualizadoAl, FechaUltimaModificacion = @FechaUltimaModificacion, FechaCarta1 = @FechaCarta1, FechaCarta2 = @FechaCarta2, FechaCarta3 = @FechaCarta3, FechaLiquidacion = @FechaLiquidacion, Importa = @Importa" & Clave & " AND Periodo = @Periodo",
                              "@Deuda", Deuda, "@FechaCobro", Fecha(FechaCobro), "@FechaPago", Fecha(FechaPago), "@ImporteAproximado", ImporteAproximado, "@ImporteCobrado", ImporteCobrado,
                              "@DarDeBaja", DarDeBaja, "@FechaActualizadoAl", Fecha(FechaActualizadoAl), "@FechaUltimaModificacion", Fecha(FechaUltimaModificacion),
                              "@FechaCarta1", Fecha(FechaCarta1), "@FechaCarta2", Fecha(FechaCarta2), "@FechaCarta3", Fecha(FechaCarta3), "@FechaLiquidacion", Fecha(FechaLiquidacion),
                              "@Importa", Importa, "@Partida", Partida, "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio, "@Periodo", Periodo)
    End Sub

    Public Sub InmobiliarioDeuda_D(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String)
        ' The Periodo condition limits the delete to one period. InmobiliarioDeuda_DPeriodos uses
        ' Clave alone and removes them all.
        EjecutarConParametros(_da, "DELETE FROM InmobiliarioDeuda" & Clave & " AND Periodo = @Periodo",
                              "@Partida", Partida, "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio, "@Periodo", Periodo)
    End Sub

    ''' <summary>Removes every period of the account (before its periods are written again).</summary>
    Public Sub InmobiliarioDeuda_DPeriodos(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer)
        ' With no Periodo condition, all periods of the account are removed in one statement.
        EjecutarConParametros(_da, "DELETE FROM InmobiliarioDeuda" & Clave, "@Partida", Partida, "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio)
    End Sub

    ''' <summary>Removes every period of the account, as Deudas_DPagos does.</summary>
    Public Sub InmobiliarioDeuda_DPagos(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String)
        InmobiliarioDeuda_DPeriodos(Partida, IdTipoImpuesto, IdMunicipio)
    End Sub

    Public Function InmobiliarioDeuda_G1(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String) As DataTable
        ' This gives no rows when the period does not exist. InmobiliarioDeuda_Existe depends on
        ' that row count.
        Return Consultar(Clave & " AND Periodo = @Periodo", "@Partida", Partida, "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio, "@Periodo", Periodo)
    End Function

    Public Function InmobiliarioDeuda_GA() As DataTable
        ' Returns every period of every account, with no filter, sorted by Partida and then by
        ' Periodo.
        Return Consultar(" ORDER BY Partida, Periodo")
    End Function

    ''' <summary>The unpaid periods of the account; an empty Periodo gives all of them.</summary>
    Public Function InmobiliarioDeuda_GetDeuda(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String) As DataTable
        ' If(Periodo, "") turns Nothing into an empty string. That makes @Periodo = '' true, so
        ' the period condition drops out. Nothing or "" gives every unpaid period, while "03"
        ' gives that period only if it is still unpaid.
        Return Consultar(Clave & " AND (@Periodo = '' OR Periodo = @Periodo) AND FechaPago IS NULL",
                         "@Partida", Partida, "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio, "@Periodo", If(Periodo, ""))
    End Function

    Public Function InmobiliarioDeuda_GetDeudaXImpuestoYMunicipio(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        ' Covers all accounts of this tax type and municipality, whether paid or unpaid and
        ' whether written off or not, in no set order.
        Return Consultar(" WHERE IdTipoImpuesto = @IdTipoImpuesto AND IdMunicipio = @IdMunicipio", "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio)
    End Function

    ''' <summary>The paid periods, within the payment dates unless FechaDesde is unset.</summary>
    Public Function InmobiliarioDeuda_GetDeudaExportacion(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Titular As String) As DataTable
        ' @SinFechas is 1 when FechaDesde has year 1 (unset), and that switches the range off.
        ' @Hasta is midnight of the day after FechaHasta and is compared with <. For FechaHasta at
        ' 10:30, payments up to 23:59:59 of that day are still included.
        Return Consultar(" WHERE FechaPago IS NOT NULL AND IdTipoImpuesto = @IdTipoImpuesto AND IdMunicipio = @IdMunicipio AND (@SinFechas = 1 OR (FechaPago >= @Desde AND FechaPago < @Hasta))",
                         "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio, "@SinFechas", If(FechaDesde.Year > 1, 0, 1),
                         "@Desde", FechaDesde.Date, "@Hasta", FechaHasta.Date.AddDays(1))
    End Function

    ''' <summary>The periods not written off, in period order.</summary>
    Public Function InmobiliarioDeuda_GDesdeCuenta(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        ' A NULL DarDeBaja counts as not written off. FechaPago is not tested, so paid periods
        ' that were not written off are still listed.
        Return Consultar(Clave & " AND (DarDeBaja IS NULL OR DarDeBaja = 0) ORDER BY Periodo", "@Partida", Partida, "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio)
    End Function

    ''' <summary>The periods that make up what is owed: neither written off nor paid.</summary>
    Public Function InmobiliarioDeuda_GTotalDeuda(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        ' This differs from InmobiliarioDeuda_GDesdeCuenta only by FechaPago IS NULL, so paid
        ' periods are excluded as well.
        Return Consultar(Clave & " AND (DarDeBaja IS NULL OR DarDeBaja = 0) AND FechaPago IS NULL ORDER BY Periodo", "@Partida", Partida, "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio)
    End Function

    ''' <summary>The periods of the tax type and municipality, filtered by payment (SI, NO or TODOS) and collection dates.</summary>
    Public Function GetInmobiliarioDeuda(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Pagos As String, ByVal FechaPagoDesde As Date, ByVal FechaPagoHasta As Date) As DataTable
        Return Consultar(" WHERE IdTipoImpuesto = @IdTipoImpuesto AND IdMunicipio = @IdMunicipio AND (@SinFechas = 1 OR (FechaCobro >= @Desde AND FechaCobro < @Hasta))" &
                         " AND (@Pagos = 'TODOS' OR (@Pagos = 'SI' AND ImporteCobrado <> 0) OR (@Pagos <> 'SI' AND (ImporteCobrado = 0 OR ImporteCobrado IS NULL)))",
                         "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio, "@SinFechas", If(FechaPagoDesde.Year > 1, 0, 1),
                         "@Desde", FechaPagoDesde.Date, "@Hasta", FechaPagoHasta.Date.AddDays(1), "@Pagos", Pagos)
    End Function

    ''' <summary>The Partida when the period exists, else 0.</summary>
    Public Function InmobiliarioDeuda_Existe(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String) As Long
        Dim dt As DataTable = InmobiliarioDeuda_G1(Partida, IdTipoImpuesto, IdMunicipio, Periodo)
        ' A period that does not exist gives 0.
        If dt.Rows.Count = 0 Then Return 0
        ' This reads the first row. The key filter in InmobiliarioDeuda_G1 makes its Partida equal
        ' to the argument.
        Return CLng(dt.Rows(0)("Partida"))
    End Function

    ''' <summary>Marks a period as paid (written off, with the payment date and amount).</summary>
    Public Sub InmobiliarioDeuda_UInforme(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal Importe As Decimal, ByVal FechaPago As Date)
        ' Setting DarDeBaja to 1 drops the period from InmobiliarioDeuda_GDesdeCuenta and
        ' InmobiliarioDeuda_GTotalDeuda. A non-NULL FechaPago also moves it out of
        ' InmobiliarioDeuda_GetDeuda and into InmobiliarioDeuda_GetDeudaExportacion. An unset
        ' FechaPago is stored as NULL instead, so those two lists do not change.
        EjecutarConParametros(_da, "UPDATE InmobiliarioDeuda SET DarDeBaja = 1, FechaPago = @FechaPago, ImporteCobrado = @Importe" & Clave & " AND Periodo = @Periodo",
                              "@FechaPago", Fecha(FechaPago), "@Importe", Importe, "@Partida", Partida, "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio, "@Periodo", Periodo)
    End Sub

    ''' <summary>Stamps the liquidation date and the letter dates given (an unset one is left as stored) on every period of the account.</summary>
    Public Sub InmobiliarioDeuda_UFechasCartas(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal FechaCarta1 As Date, ByVal FechaCarta2 As Date, ByVal FechaCarta3 As Date, ByVal FechaLiquidacion As Date)
        ' FechaLiquidacion is always part of the SET list and goes through Fecha, so an unset
        ' liquidation date clears the stored one to NULL.
        Dim sql As New System.Text.StringBuilder("UPDATE InmobiliarioDeuda SET FechaLiquidacion = @FechaLiquidacion")
        ' Each letter date is added to the SET list only when it is set. The leading comma keeps
        ' every appended item separate from the one before it.
        If FechaCarta1 <> Nothing Then sql.Append(", FechaCarta1 = @FechaCarta1")
        If FechaCarta2 <> Nothing Then sql.Append(", FechaCarta2 = @FechaCarta2")
        If FechaCarta3 <> Nothing Then sql.Append(", FechaCarta3 = @FechaCarta3")
        ' Only Clave is appended, with no Periodo condition, so every period of the account
        ' receives the same liquidation and letter dates.
        EjecutarConParametros(_da, sql.ToString & Clave, "@FechaLiquidacion", Fecha(FechaLiquidacion), "@FechaCarta1", FechaCarta1, "@FechaCarta2", FechaCarta2, "@FechaCarta3", FechaCarta3,
                              "@Partida", Partida, "@IdTipoImpuesto", IdTipoImpuesto, "@IdMunicipio", IdMunicipio)
    End Sub

End Class
