' Builds SQL text for the installment rows of payment promises and sends it through the inherited
' Execute and GetDataTable calls, escaping string values by doubling single quotes. After each
' insert, update or delete, the same SQL text is passed to Sincroniza_I together with the affected
' table name. The lookups find the highest promise id among active promises for an idDato, and the
' pending counts build on those ids. A row counts as pending while its FechaPago is NULL, and
' ControlarCumplida relies on that rule to mark a promise as fulfilled.
Option Strict Off
Imports System.text,Brivitia.Datos

Public Class PromesasDePagosDetalles
    Inherits Comunes

    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub
    ''' <summary>
    ''' Inserts one installment row. A FechaPagoCuota equal to Date.MinValue is stored as NULL,
    ''' which leaves the installment pending for the counting and pending-list queries further down.
    ''' </summary>
    Public Sub PromesasDePagosDetalles_I(ByVal idPromesaDePago As Long, ByVal Periodo As String, ByVal Importe As Decimal, ByVal NroDeCuota As Short, ByVal FechaVencimiento As DateTime, ByVal FechaPagoCuota As DateTime, ByVal idUsuario As String)

        Dim stb As New StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("INSERT INTO PromesasDePagosDetalles ")
            .AppendLine("   (")
            .AppendLine("    idPromesaDePago")
            .AppendLine("   ,Periodo")
            .AppendLine("   ,Importe")
            .AppendLine("   ,NumeroCuota")
            .AppendLine("   ,FechaCuota")
            .AppendLine("   ,FechaPago")
            .AppendLine("   ,IdUsuario")
            .AppendLine(" ) VALUES (")
            .AppendFormat("    {0}  ", idPromesaDePago.ToString())
            .AppendFormat("   ,'{0}'", Replace(Periodo, "'", "''"))
            ' InvariantCulture keeps the decimal separator a dot, so 1234.5 is written as 1234.5
            ' even when the current culture would print 1234,5.
            .AppendFormat("   ,{0}", Importe.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("   ,{0}", NroDeCuota)
            .AppendFormat("   ,'{0}'", getSQLFecha(FechaVencimiento, True))
            ' Date.MinValue acts as the "not paid yet" marker. Any other value is written as a
            ' quoted date literal.
            If FechaPagoCuota = Date.MinValue Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaPagoCuota, True))
            End If
            .AppendFormat("   ,'{0}'", Replace(idUsuario.ToString(), "'", "''"))
            .AppendFormat(")")
        End With
        Me.Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "PromesasDePagosDetalles")
    End Sub
    ''' <summary>
    ''' Sets FechaPago on every installment with the given Periodo that belongs to an ACTIVA promise
    ''' of idDato. It then returns the highest matching promise id, or -1 when none matches. The
    ''' lookup doesn't filter on FechaPago, so running the update first doesn't change which id it
    ''' finds.
    ''' </summary>
    Public Function PromesasDePagosDetalles_U(ByVal idDato As Long, ByVal Periodo As String, ByVal fechaPagoCuota As DateTime) As Long
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine(" UPDATE D")
            .AppendLine(" SET")
            .AppendFormat("   FechaPago = '{0}'", getSQLFecha(fechaPagoCuota, True))
            .AppendLine(" FROM PromesasDePagosDetalles D")
            ' The WHERE clause tests P columns, so detail rows with no matching promise are
            ' excluded despite the LEFT JOIN.
            .AppendLine("LEFT JOIN PromesasDePagos P ON")
            .AppendLine("  P.idPromesaDePago = D.idPromesaDePago")
            .AppendFormat(" WHERE P.IdDato = {0} AND D.Periodo = '{1}' AND P.Estado = 'ACTIVA'", idDato, Replace(Periodo, "'", "''"))
        End With
        Me.Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "PromesasDePagosDetalles")
        Return getIdPromesaDePagoPorCuota(idDato, Periodo)
    End Function
    ''' <summary>
    ''' MAX without GROUP BY always returns exactly one row. When nothing matches, id is NULL, its
    ''' ToString is empty, and the function returns -1 rather than failing on Rows(0).
    ''' </summary>
    Public Function getIdPromesaDePagoPorCuota(ByVal idDato As Long, ByVal periodo As String) As Long
        Dim sql As New StringBuilder("")
        Dim dt As DataTable
        sql.Length = 0
        With sql
            .AppendLine(" SELECT Max(D.idPromesaDePago) as id ")
            .AppendLine(" FROM PromesasDePagosDetalles D ")
            .AppendLine(" LEFT JOIN PromesasDePagos P ON ")
            .AppendLine("  P.idPromesaDePago = D.idPromesaDePago ")
            .AppendFormat(" WHERE P.IdDato = {0} AND D.Periodo = '{1}' AND P.Estado = 'ACTIVA'", idDato, Replace(periodo, "'", "''"))
        End With
        dt = Me.GetDataTable(sql.ToString())
        If Not String.IsNullOrEmpty(dt.Rows(0).Item("id").ToString()) Then
            Return Long.Parse(dt.Rows(0).Item("id").ToString())

        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Same lookup as getIdPromesaDePagoPorCuota but without the Periodo filter: it returns the
    ''' highest id among ACTIVA promises of idDato that have at least one installment, or -1.
    ''' </summary>
    Public Function getIdPromesaDePagoPorDato(ByVal idDato As Long) As Long
        Dim sql As New StringBuilder("")
        Dim dt As DataTable
        sql.Length = 0
        With sql
            .AppendLine(" SELECT Max(D.idPromesaDePago) as id ")
            .AppendLine(" FROM PromesasDePagosDetalles D ")
            .AppendLine(" LEFT JOIN PromesasDePagos P ON ")
            .AppendLine("  P.idPromesaDePago = D.idPromesaDePago ")
            .AppendFormat(" WHERE P.IdDato = {0} AND P.Estado = 'ACTIVA'", idDato)
        End With
        dt = Me.GetDataTable(sql.ToString())
        If Not String.IsNullOrEmpty(dt.Rows(0).Item("id").ToString()) Then
            Return Long.Parse(dt.Rows(0).Item("id").ToString())

        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' COUNT skips NULLs, so the CASE counts only rows whose FechaPago is NULL. For example, three
    ''' installments with one paid give 2. An id with no rows gives 0, not an error.
    ''' </summary>
    Public Function cantidadCuotasPendientes(ByVal idPromesaDePago As Long) As Integer
        Dim stb As New StringBuilder("")
        Dim dt As DataTable
        stb.Length = 0
        With stb
            .AppendLine(" SELECT Count(case when D.FechaPago is null then 1 else NULL end) as Pendientes")
            .AppendLine(" FROM PromesasDePagosDetalles D")
            .AppendFormat("  WHERE(D.IdPromesaDePago = {0})", idPromesaDePago)
        End With
        dt = Me.GetDataTable(stb.ToString())
        Return Integer.Parse(dt.Rows(0).Item("Pendientes").ToString())

    End Function
    ''' <summary>
    ''' Returns -1 when no active promise matches. Otherwise it returns the pending count of that
    ''' promise, which can be 0.
    ''' </summary>
    Public Function cantidadCuotasPendientesPorCuota(ByVal idDato As Long, ByVal periodo As String) As Integer
        Dim idPromesaDePago As Long = getIdPromesaDePagoPorCuota(idDato, periodo)
        Dim ret As Integer = -1
        If idPromesaDePago > 0 Then
            ret = cantidadCuotasPendientes(idPromesaDePago)
        Else
            ret = -1
        End If
        Return ret
    End Function
    Public Function cantidadCuotasPendientesPorDato(ByVal idDato As Long) As Integer
        Dim idPromesaDePago As Long = getIdPromesaDePagoPorDato(idDato)
        Dim ret As Integer = -1
        If idPromesaDePago > 0 Then
            ret = cantidadCuotasPendientes(idPromesaDePago)
        Else
            ret = -1
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Marks the promise CUMPLIDA once no installment has a NULL FechaPago. An id with no
    ''' installments also counts 0 pending, so the UPDATE runs for it as well.
    ''' </summary>
    Public Sub ControlarCumplida(ByVal idPromesaDePago As Long)
        If cantidadCuotasPendientes(idPromesaDePago) = 0 Then
            Dim sql As New StringBuilder("")
            sql.Length = 0
            With sql
                .AppendLine("UPDATE PromesasDePagos ")
                .AppendLine("   SET ")
                .AppendLine("   estado = 'CUMPLIDA'")
                .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago)
            End With
            Me.Execute(sql.ToString)
            Sincroniza_I(sql.ToString, "PromesasDePagos")
        End If
    End Sub
    ''' <summary>
    ''' Removes all installments of one promise in a single statement and then calls Sincroniza_I
    ''' with that statement.
    ''' </summary>
    Public Sub PromesasDePagosDetalles_D(ByVal idPromesaDePago As Long)
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("DELETE FROM PromesasDePagosDetalles ")
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago.ToString)
        End With
        Me.Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "PromesasDePagosDetalles")
    End Sub
    ''' <summary>
    ''' Clears the builder and writes a SELECT ... FROM with no WHERE or ORDER BY, so callers append
    ''' their own clauses after calling it.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT ")
            .AppendLine("    idPromesaDePago")
            .AppendLine("   ,Periodo")
            .AppendLine("   ,Importe")
            .AppendLine("   ,NumeroCuota")
            .AppendLine("   ,FechaCuota")
            .AppendLine("   ,FechaPago")
            .AppendLine("   ,IdUsuario")
            .AppendLine("   ,IdAlerta")
            .AppendLine("  FROM PromesasDePagosDetalles")
        End With
    End Sub
    ''' <summary>
    ''' Returns every installment row, ordered by fechaCreacion, which is not one of the selected
    ''' columns. The DataTable is named after the table before it is returned.
    ''' </summary>
    Public Function PromesasDePagosDetalles_GA() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" ORDER BY fechaCreacion DESC")
        End With
        Dim dt As DataTable = Me.GetDataTable(stb.ToString)
        dt.TableName = "PromesasDePagosDetalles"
        Return dt
    End Function
    Public Function PromesasDePagosDetalles_G1(ByVal IdPromesaDePago As Long) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE idPromesaDePago  = " & IdPromesaDePago.ToString)
            .AppendLine(" ORDER BY NumeroCuota, Periodo ")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Partial-text search on any column: the value is wrapped in % on both sides, and quotes in it
    ''' are doubled. Any % or _ characters in valor still act as LIKE wildcards.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE " & NombreDeColumna(columna) & " LIKE '%" & Replace(valor, "'", "''") & "%'")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Brackets the name and doubles any closing bracket inside it, so "a]b" becomes "[a]]b]".
    ''' </summary>
    Private Function NombreDeColumna(ByVal columna As String) As String
        Return "[" & Replace(columna, "]", "]]") & "]"
    End Function
    ''' <summary>
    ''' Produces "yyyyMMdd HH:mm:ss" text with zero padding, so month 3 becomes "03". When
    ''' traerHoraReal is False, the time part is always " 00:00:00". The result carries no quotes,
    ''' so callers add them.
    ''' </summary>
    Public Function getSQLFecha(ByVal fecha As DateTime, ByVal traerHoraReal As Boolean) As String
        Dim stb As New StringBuilder("")
        With stb
            .Append(fecha.Year.ToString("0000"))
            .Append(fecha.Month.ToString("00"))
            .Append(fecha.Day.ToString("00"))
            If traerHoraReal Then
                .Append(" ")
                .Append(fecha.Hour.ToString("00"))
                .Append(":")
                .Append(fecha.Minute.ToString("00"))
                .Append(":")
                .Append(fecha.Second.ToString("00"))
            Else
                .Append(" 00:00:00")
            End If
        End With
        Return stb.ToString
    End Function
    ''' <summary>
    ''' GROUP BY gives one row for each distinct due date among unpaid installments, in ascending
    ''' order, so two unpaid installments due on the same day produce a single row.
    ''' </summary>
    Public Function GetFechaCuotasPendientes(ByVal idPromesaDePago As Long) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("SELECT FechaCuota FROM PromesasDePagosDetalles")
            .AppendLine(" WHERE IdPromesaDePago = " & idPromesaDePago.ToString)
            .AppendLine("   AND FechaPago IS NULL")
            .AppendLine(" GROUP BY FechaCuota ")
            .AppendLine(" ORDER BY FechaCuota ")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Returns all columns of the unpaid installments of one promise, in the same NumeroCuota,
    ''' Periodo order that PromesasDePagosDetalles_G1 uses.
    ''' </summary>
    Public Function GetCuotasPendientes(ByVal idPromesaDePago As Long) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("SELECT * FROM PromesasDePagosDetalles")
            .AppendLine(" WHERE IdPromesaDePago = " & idPromesaDePago.ToString)
            .AppendLine("   AND FechaPago IS NULL")
            .AppendLine(" ORDER BY NumeroCuota, Periodo")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function
End Class
