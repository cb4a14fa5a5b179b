Imports Brivitia.Datos
Imports System.Text
Imports System.Collections.Generic

''' <summary>
''' Offers the same operations as Alertas but for AlertasCuentas, where an alert belongs to an
''' account identified by Cuenta, IdTipoImpuesto and IdMunicipio together. The per-account queries,
''' deletes and detail link filter on all three columns.
''' </summary>
Public Class AlertasCuentas
    Inherits Comunes

#Region "Constructor"

    Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' IdAlerta is written explicitly, so it must be unused, and GetProximoId of this class
    ''' supplies the next value. MotivoAlerta is cut to the width read by GetAnchoCampo and its
    ''' single quotes are doubled so it stays inside the literal.
    ''' </summary>
    Public Sub AlertasCuentas_I(idAlerta As Int64, fechaAlerta As DateTime, motivoAlerta As String, desactivar As Boolean, Cuenta As Int64, IdTipoImpuesto As Integer, IdMunicipio As Integer, prioridadAlta As Boolean, idTipoNotificacion As Integer)
        Dim anchoCampoMotivoAlerta As Integer = GetAnchoCampo("AlertasCuentas", "MotivoAlerta")
        Dim insert As New StringBuilder("")
        With insert
            .Append("INSERT INTO AlertasCuentas")
            .Append("           (IdAlerta")
            .Append("           ,FechaAlerta")
            .Append("           ,MotivoAlerta")
            .Append("           ,Desactivar")
            .Append("           ,Cuenta")
            ' AppendLine only adds line breaks here, which SQL Server reads as whitespace between
            ' column names.
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .Append("           ,PrioridadAlta")
            .Append("           ,IdTipoNotificacion")
            .Append(")     VALUES(")
            .AppendFormat("           {0}", idAlerta)
            .AppendFormat("           ,'{0}'", ObtenerFecha(fechaAlerta, True))
            .AppendFormat("           ,'{0}'", Replace(Left(motivoAlerta, anchoCampoMotivoAlerta), "'", "''"))
            .AppendFormat("           ,{0}", GetStringFromBoolean(desactivar))
            .AppendFormat("           ,{0}", Cuenta)
            .AppendFormat("           ,{0}", IdTipoImpuesto)
            .AppendFormat("           ,{0}", IdMunicipio)
            .AppendFormat("           ,{0}", GetStringFromBoolean(prioridadAlta))
            ' Zero is stored as NULL, meaning no notification type, and the IS NULL branch of the
            ' filtered AlertasCuentas_GA keeps such rows.
            If idTipoNotificacion = 0 Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,{0}", idTipoNotificacion)
            End If
            .Append(")")
        End With
        Execute(insert.ToString())
    End Sub

    ''' <summary>
    ''' Overwrites all columns of the row with this IdAlerta, including the three account key
    ''' columns, so the caller must pass every current value. The width lookup for MotivoAlerta is
    ''' done inline.
    ''' </summary>
    Public Sub AlertasCuentas_U(idAlerta As Int64, fechaAlerta As DateTime, motivoAlerta As String, desactivar As Boolean, Cuenta As Int64, IdTipoImpuesto As Integer, IdMunicipio As Integer, prioridadAlta As Boolean, idTipoNotificacion As Integer)
        Dim update As New StringBuilder("")
        With update
            .Append("UPDATE AlertasCuentas")
            .Append("   SET ")
            .AppendFormat("      FechaAlerta = '{0}'", ObtenerFecha(fechaAlerta, True))
            .AppendFormat("      ,MotivoAlerta = '{0}'", Replace(Left(motivoAlerta, GetAnchoCampo("AlertasCuentas", "MotivoAlerta")), "'", "''"))
            .AppendFormat("      ,Desactivar = {0}", GetStringFromBoolean(desactivar))
            .AppendFormat("      ,Cuenta = {0}", Cuenta)
            .AppendFormat("      ,IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      ,IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      ,PrioridadAlta = {0}", GetStringFromBoolean(prioridadAlta))
            If idTipoNotificacion = 0 Then
                .Append("      ,IdTipoNotificacion = null")
            Else
                .AppendFormat("      ,IdTipoNotificacion = {0}", idTipoNotificacion)
            End If
            .Append(" WHERE ")
            .AppendFormat("   IdAlerta = {0}", idAlerta)
        End With
        Execute(update.ToString())
    End Sub

    Public Sub AlertasCuentas_D(ByVal idAlerta As Int64)
        Dim delete As New StringBuilder("")
        With delete
            .Append(" DELETE FROM  ")
            .Append(" AlertasCuentas  ")
            .Append(" WHERE  ")
            .AppendFormat(" IdAlerta = {0}", idAlerta)
        End With
        Execute(delete.ToString())
    End Sub

    ''' <summary>
    ''' Writes the alert id into AcuerdosDetalle rows matching the promise, the full account key and
    ''' the period text. Every row meeting all five conditions is updated.
    ''' </summary>
    Public Sub AddAlertaToDetalle(idPromesaDePago As Long, Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer, periodo As String, idAlerta As Int64)
        Dim update As New StringBuilder("")
        With update
            .Append("UPDATE AcuerdosDetalle")
            .Append("   SET ")
            .AppendFormat("      idAlerta = {0}", idAlerta)
            .Append(" WHERE ")
            .AppendFormat("   idPromesaDePago = {0}", idPromesaDePago)
            .AppendFormat("   AND Cuenta = {0}", Cuenta)
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("   AND periodo = '{0}'", Replace(periodo, "'", "''"))
        End With
        Execute(update.ToString())
    End Sub

    ''' <summary>
    ''' Shared column list and FROM clause ending in alias A and a space. Callers append WHERE or
    ''' ORDER BY directly after it.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)
        With stb
            .Append("SELECT A.IdAlerta")
            .Append("      ,A.FechaAlerta")
            .Append("      ,A.MotivoAlerta")
            .Append("      ,A.Desactivar")
            .Append("      ,A.Cuenta")
            .AppendLine("           ,A.IdTipoImpuesto")
            .AppendLine("           ,A.IdMunicipio")
            .Append("      ,A.PrioridadAlta")
            .Append("      ,A.IdTipoNotificacion")
            .Append("  FROM AlertasCuentas A ")
        End With
    End Sub

    Public Function AlertasCuentas_GA() As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .Append("  ORDER BY A.FechaAlerta")
        End With
        Return GetDataTable(sql.ToString())
    End Function

    ''' <summary>
    ''' Returns the alerts of one account with the type name from a LEFT JOIN, so alerts without a
    ''' type stay with a NULL name.
    ''' </summary>
    Public Function AlertasCuentas_GA(Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer, Optional ocultarFuturasPromesasDePago As Boolean = True) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .Append("SELECT A.IdAlerta")
            .Append("      ,A.FechaAlerta")
            .Append("      ,A.MotivoAlerta")
            .Append("      ,A.Desactivar")
            .Append("      ,A.Cuenta AS Cuenta")
            .AppendLine("           ,A.IdTipoImpuesto")
            .AppendLine("           ,A.IdMunicipio")
            .Append("      ,A.PrioridadAlta")
            .Append("      ,T.NombreTipoNotificacion AS TipoNotificacion")
            .Append("  FROM AlertasCuentas A")
            .Append("  LEFT JOIN TiposNotificaciones T ON ")
            .Append("      T.IdTipoNotificacion = A.IdTipoNotificacion ")
            .Append("  WHERE A.Cuenta = " & Cuenta)
            .AppendFormat("  AND A.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND A.IdMunicipio = {0}", IdMunicipio)
            ' Keeps types 10 and 11 only when their day is today or earlier, plus all other types
            ' and alerts without a type. AND binds before OR inside the parentheses, and the
            ' varchar(11) style 120 conversion keeps only yyyy-mm-dd, so time of day is ignored. A
            ' type 10 alert due tomorrow is hidden, while a type 3 alert due tomorrow is shown.
            If ocultarFuturasPromesasDePago Then
                .Append("  AND ")
                .Append("  (")
                .Append("  (A.IdTipoNotificacion = 11 OR A.IdTipoNotificacion = 10) AND (CONVERT(varchar(11), A.FechaAlerta , 120) <=  CONVERT(varchar(11), GETDATE(), 120))")
                .Append("  OR ")
                .Append("  (A.IdTipoNotificacion <> 11 AND A.IdTipoNotificacion <> 10) OR A.IdTipoNotificacion IS NULL")
                .Append("  )")
            End If
            .Append("  ORDER BY A.FechaAlerta")
        End With
        Return GetDataTable(sql.ToString())
    End Function

    Public Function AlertasCuentas_G1(ByVal idAlerta As Int64) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat("  WHERE A.IdAlerta = {0}", idAlerta)
        End With
        Return GetDataTable(sql.ToString())
    End Function

    ''' <summary>
    ''' Returns the active alerts of one tax type and municipality with the account name and summed
    ''' unpaid debt. Rows are grouped by every selected alert column, so each alert appears once
    ''' with its total.
    ''' </summary>
    Public Function AlertasCuentas_GActivas(IdTipoImpuesto As Integer, IdMunicipio As Integer, fechaDesde As DateTime, fechaHasta As DateTime, idTipoNotificacion As Integer, TelefonoTenedor As String, Prioridad As String, Generica As Boolean) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            .AppendLine("SELECT A.IdAlerta")
            .AppendLine("      ,A.FechaAlerta")
            .AppendLine("      ,A.MotivoAlerta")
            .AppendLine("      ,A.Desactivar")
            .AppendLine("      ,A.Cuenta")
            .AppendLine("      ,A.IdTipoImpuesto")
            .AppendLine("      ,A.IdMunicipio")
            .AppendLine("      ,A.PrioridadAlta")
            .AppendLine("      ,A.IdTipoNotificacion")
            .AppendLine("      ,M.Nombre")
            ' Generica chooses the debt source: DeudasGenericas summed on ImporteActual, or Deudas
            ' summed on Importe1.
            If Generica = True Then
                .AppendLine("      ,SUM(D.ImporteActual) As Deuda  ")
            Else
                .AppendLine("      ,SUM(D.Importe1) As Deuda  ")
            End If
            .AppendLine(" FROM AlertasCuentas A ")
            .AppendLine(" INNER JOIN Cuentas M ON M.Cuenta = A.Cuenta ")
            .AppendLine(" AND M.IdtipoImpuesto = A.IdtipoImpuesto AND M.IdMunicipio = A.IdMunicipio")
            ' With the LEFT JOIN, an alert whose account has no unpaid debt still appears with
            ' Deuda NULL. With the INNER JOIN such alerts are dropped.
            If Generica = True Then
                .AppendLine("  LEFT JOIN DeudasGenericas D  ON D.Cuenta = M.Cuenta AND D.IdMunicipio = M.IdMunicipio AND D.IdtipoImpuesto = M.IdtipoImpuesto ")
            Else
                .AppendLine("  INNER JOIN Deudas D  ON D.Cuenta = M.Cuenta AND D.IdMunicipio = M.IdMunicipio AND D.IdtipoImpuesto = M.IdtipoImpuesto ")
            End If
            ' Placed before WHERE, this condition belongs to the debt join, so only rows not yet
            ' collected are summed. In the LEFT JOIN case, moving it into WHERE would drop alerts
            ' that have no debt rows.
            .AppendLine("  AND D.FechaCobro IS null  ")
            .AppendLine(" WHERE A.Desactivar = 0")
            ' The default date means no bound. The bounds cover whole days, from 00:00:00 on the
            ' first day to 23:59:59 on the last, using yyyyMMdd text, and the leading tab
            ' separates each fragment from the previous text.
            If fechaDesde <> Nothing Then
                .AppendFormat("	and A.FechaAlerta >= '{0} 00:00:00'", fechaDesde.ToString("yyyyMMdd"))
            End If
            If fechaHasta <> Nothing Then
                .AppendFormat("	and A.FechaAlerta <= '{0} 23:59:59'", fechaHasta.ToString("yyyyMMdd"))
            End If
            If idTipoNotificacion <> 0 Then
                .AppendFormat("	AND A.IdTipoNotificacion = {0}", idTipoNotificacion)
            End If
            ' TODAS disables the priority filter, ALTA selects 1, and any other text selects 0.
            If Prioridad <> "TODAS" Then
                .AppendLine("      AND A.PrioridadAlta = " & IIf(Prioridad = "ALTA", "1", "0").ToString())
            End If
            ' Inserted as is, so it must be empty or a full condition starting with whitespace and
            ' AND.
            .Append(TelefonoTenedor)
            .AppendFormat("	AND M.IdTipoImpuesto = {0} AND  M.IdMunicipio = {1}", IdTipoImpuesto, IdMunicipio)
            ' SQL Server needs every non-aggregated selected column in the GROUP BY, so a column
            ' added to the SELECT must also be added to this list.
            .AppendLine(" GROUP BY A.IdAlerta      ,A.FechaAlerta ,A.MotivoAlerta, A.Desactivar, A.Cuenta, A.IdTipoImpuesto  ,A.IdMunicipio")
            .AppendLine(" ,A.PrioridadAlta ,A.IdTipoNotificacion  ,M.Nombre")
            .Append(" ORDER BY A.FechaAlerta")
        End With
        Return GetDataTable(sql.ToString())
    End Function

    Public Function AlertasCuentas_GDeUnaCuenta(Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat(" WHERE A.Cuenta = {0}", Cuenta)
            .AppendFormat("  AND A.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND A.IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" ORDER BY A.FechaAlerta")
        End With
        Return GetDataTable(sql.ToString())
    End Function

    ''' <summary>
    ''' Returns the active alerts of one account, unordered.
    ''' </summary>
    Public Function AlertasCuentas_GDeUnaCuentaActivas(Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat(" WHERE A.Cuenta = {0}", Cuenta)
            .AppendFormat("  AND A.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND A.IdMunicipio = {0}", IdMunicipio)
            .Append(" AND A.Desactivar = 0")
        End With
        Return GetDataTable(sql.ToString())
    End Function

    ''' <summary>
    ''' Marks the alert deactivated instead of deleting it, so the active queries and
    ''' BorrarAlertasProximas skip it afterwards.
    ''' </summary>
    Public Sub AlertasCuentas_UDesactivar(idAlerta As Int64)
        Dim update As New StringBuilder("")
        With update
            .Append("UPDATE AlertasCuentas")
            .Append("   SET ")
            .AppendFormat("      Desactivar = 1")
            .Append(" WHERE ")
            .AppendFormat("   IdAlerta = {0}", idAlerta)
        End With
        Execute(update.ToString())
    End Sub

    Public Function GetProximoId() As Int64
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .Append("SELECT MAX(IdAlerta) AS maximo FROM AlertasCuentas")
        End With

        Dim dt As DataTable = GetDataTable(sql.ToString())

        Dim resultado As Integer = 0

        ' An empty table gives a NULL maximum whose text is empty, so the first id is 1. Otherwise
        ' the result is the maximum plus 1, so 40 gives 41.
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString()) Then
                resultado = Integer.Parse(dt.Rows(0).Item("maximo").ToString()) + 1
            Else
                resultado = 1
            End If

        End If

        Return resultado

    End Function

    ''' <summary>
    ''' Deletes the active alerts of one account, and deactivated alerts are kept.
    ''' </summary>
    Public Sub BorrarAlertasProximas(Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer, Optional ByVal FechaAlerta As Date = Nothing)
        Dim sql As New StringBuilder("")
        With sql
            .Append(" DELETE FROM  ")
            .Append(" AlertasCuentas ")
            .Append(" WHERE  ")
            .AppendFormat(" Cuenta = {0} ", Cuenta)
            .AppendFormat(" AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat(" AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine("   AND Desactivar = 0 ")
            'Si se recibe una fecha
            If FechaAlerta > #01/01/1901# Then
                ' The default Nothing date is year 1 and fails the test above, so omitting
                ' FechaAlerta removes every active alert of the account. A real date removes only
                ' alerts from the start of that day onward.
                .AppendFormat("   AND FechaAlerta >= '{0} 00:00:00'", FechaAlerta.ToString("yyyyMMdd"))
            End If
        End With
        Execute(sql.ToString())
    End Sub

    Public Sub BorrarAlertas(alertas As List(Of Long))
        Dim sql As New StringBuilder("")
        Dim sqlStr As String
        ' Returning on an empty list avoids a DELETE whose WHERE has no condition.
        If alertas.Count = 0 Then Return

        With sql
            .Append(" DELETE FROM  ")
            .Append(" AlertasCuentas ")
            .Append(" WHERE  ")
            For Each alerta As Long In alertas
                .AppendFormat(" idAlerta = {0} OR", alerta)
            Next
        End With
        ' Cuts the final OR, so for alerts 3 and 9 the condition becomes ' idAlerta = 3 OR
        ' idAlerta = 9 '.
        sqlStr = sql.ToString().Substring(0, sql.ToString().Length - 2)
        Execute(sqlStr)
    End Sub

#End Region

End Class
