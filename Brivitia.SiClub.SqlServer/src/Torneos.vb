' Builds and runs SQL against the Torneos table and reads the related tables TorneosFechas,
' TorneosCategorias, TorneosSocios, Socios and CategoriasTorneos. Writes build one statement from
' the parameters, run it with Execute, and pass the same text with the table name to Sincroniza_I.
' Single-tournament reads reuse SelectTexto, which joins TiposTorneos so each row carries the
' type's name. The date-range, category and member queries build their own joins. Buscar validates
' the column against a fixed list, and GetIdMaximo reports the highest stored IdTorneo.
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Fisica
Imports Brivitia.Entidades.User
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SqlServer

Public Class Torneos
    Inherits Comunes

#Region "Tablas"

#Region "Torneos"

    ''' <summary>
    ''' Holds no state besides what Comunes keeps from the DataAccess.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Sub Torneos_I(ByVal IdTorneo As Integer, ByVal NombreTorneo As String, ByVal IdTipoTorneo As Integer, ByVal Estado As Boolean, ByVal FechaInicio As DateTime, ByVal FechaFin As DateTime, ByVal MaximoJugadores As Integer)


        Dim stb As New Text.StringBuilder("")

        With stb
            .Append("INSERT INTO Torneos")
            .Append("           (IdTorneo")
            .Append("           ,NombreTorneo")
            .Append("           ,IdTipoTorneo")
            .Append("           ,Estado")
            .Append("           ,FechaInicio")
            .Append("           ,FechaFin")
            .Append("           ,MaximoJugadores")
            .Append(" )    VALUES")
            .AppendFormat("           ({0}", IdTorneo)
            .AppendFormat("           ,'{0}'", Replace(NombreTorneo, "'", "''"))
            .AppendFormat("           ,{0}", IdTipoTorneo)
            ' GetTorneosEntreFechas later returns only tournaments whose stored Estado equals 1.
            .AppendFormat("           ,{0}", GetStringFromBoolean(Estado))
            ' The format copies "00:00:00" as literal text, so any time of day on the parameter is
            ' dropped and the date is stored at midnight. The unseparated yyyyMMdd form is read
            ' the same way by SQL Server under any language setting.
            .AppendFormat("           ,'{0}'", FechaInicio.ToString("yyyyMMdd 00:00:00"))
            .AppendFormat("           ,'{0}'", FechaFin.ToString("yyyyMMdd 00:00:00"))
            .AppendFormat("           ,{0}", MaximoJugadores)
            .Append(")")
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "Torneos")

    End Sub

    Public Sub Torneos_U(ByVal IdTorneo As Integer, ByVal NombreTorneo As String, ByVal IdTipoTorneo As Integer, ByVal Estado As Boolean, ByVal FechaInicio As DateTime, ByVal FechaFin As DateTime, ByVal MaximoJugadores As Integer)


        Dim stb As New Text.StringBuilder("")

        With stb
            .Append("UPDATE Torneos")
            .Append("   SET ")
            .AppendFormat("      NombreTorneo = '{0}'", Replace(NombreTorneo, "'", "''"))
            .AppendFormat("      ,IdTipoTorneo = {0}", IdTipoTorneo)
            .AppendFormat("      ,Estado = {0}", GetStringFromBoolean(Estado))
            .AppendFormat("      ,FechaInicio = '{0}'", FechaInicio.ToString("yyyyMMdd 00:00:00"))
            .AppendFormat("      ,FechaFin = '{0}'", FechaFin.ToString("yyyyMMdd 00:00:00"))
            .AppendFormat("      ,MaximoJugadores = {0}", MaximoJugadores)
            .Append(" WHERE ")
            ' IdTorneo is only the key, and every other column is overwritten with the values
            ' passed, so callers must send the full current record.
            .AppendFormat(" IdTorneo = {0} ", IdTorneo)
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "Torneos")

    End Sub

    Public Sub Torneos_D(ByVal IdTorneo As Integer)

        Dim stb As New Text.StringBuilder("")

        With stb
            .Append("DELETE FROM Torneos")
            .Append(" WHERE ")
            ' Only the Torneos row is removed here. Rows with this IdTorneo in TorneosFechas and
            ' TorneosCategorias have their own delete methods in those classes.
            .AppendFormat(" IdTorneo = {0} ", IdTorneo)
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "Torneos")

    End Sub

    Private Sub SelectTexto(ByVal stb As Text.StringBuilder)

        With stb
            .Append("SELECT T.IdTorneo")
            .Append("      ,T.NombreTorneo")
            .Append("      ,T.IdTipoTorneo")
            .Append("      ,TT.NombreTipoTorneo")
            .Append("      ,T.Estado")
            .Append("      ,T.FechaInicio")
            .Append("      ,T.FechaFin")
            .Append("      ,T.MaximoJugadores")
            .Append("  FROM Torneos T ")
            ' The LEFT JOIN keeps a tournament whose IdTipoTorneo has no matching type; its
            ' NombreTipoTorneo is then NULL.
            .Append("  LEFT JOIN TiposTorneos TT ON T.IdTipoTorneo = TT.IdTipoTorneo ")
        End With

    End Sub

    Public Function Torneos_GA() As DataTable

        Dim stb As New Text.StringBuilder("")
        SelectTexto(stb)
        Return GetDataTable(stb.ToString)

    End Function

    Public Function Torneos_G1(ByVal IdTorneo As Integer) As DataTable

        Dim stb As New Text.StringBuilder("")
        SelectTexto(stb)
        With stb
            ' The filter relies on the T alias set by SelectTexto.
            .AppendFormat(" WHERE T.IdTorneo = {0}", IdTorneo)
        End With
        Return GetDataTable(stb.ToString)

    End Function

    Public Function GetFechasPorTorneo(ByVal IdTorneo As Integer) As List(Of DateTime)

        Dim stb As New Text.StringBuilder("")
        With stb
            .Append("SELECT TF.FechaJuego")
            .Append("   FROM TorneosFechas TF ")
            .AppendFormat(" WHERE TF.IdTorneo = {0}", IdTorneo)
        End With
        Dim dt As DataTable = GetDataTable(stb.ToString)
        Dim lst As New List(Of DateTime)
        Dim row As DataRow
        ' Each FechaJuego value goes through its string form and DateTime.Parse, both using the
        ' current culture. A tournament with no dates yields an empty list.
        For Each row In dt.Rows
            lst.Add(DateTime.Parse(row("FechaJuego").ToString))
        Next
        Return lst

    End Function

    Public Function GetTorneosEntreFechas(ByVal fechaDesde As Date, ByVal fechaHasta As Date) As DataTable

        Dim stb As New Text.StringBuilder("")
        With stb
            .Append("SELECT TF.IdTorneo")
            .Append("      ,T.NombreTorneo")
            .Append("      ,T.IdTipoTorneo")
            .Append("      ,TT.NombreTipoTorneo")
            .Append("      ,T.Estado")
            .Append("      ,T.FechaInicio")
            .Append("      ,T.FechaFin")
            .Append("      ,T.MaximoJugadores")
            .Append("  FROM TorneosFechas TF")
            .Append("  LEFT JOIN Torneos T ON T.IdTorneo = TF.IdTorneo")
            .Append("  LEFT JOIN TiposTorneos TT ON TT.IdTipoTorneo = T.IdTipoTorneo")
            ' BETWEEN includes both ends. Because TorneosFechas stores dates at midnight, a game
            ' on fechaHasta itself is included.
            .AppendFormat("  WHERE TF.FechaJuego BETWEEN '{0}' AND '{1}'", fechaDesde.ToString("yyyyMMdd"), fechaHasta.ToString("yyyyMMdd"))
            ' Filtering on T.Estado in the WHERE clause also drops TorneosFechas rows with no
            ' matching tournament, since their Estado comes back NULL.
            .AppendFormat("  AND T.Estado = 1 ")
            ' A tournament with several game dates in the range would otherwise give one row per
            ' date. Grouping on every selected column collapses them into one row per tournament.
            .Append("  GROUP BY TF.IdTorneo, T.NombreTorneo, T.IdTipoTorneo, TT.NombreTipoTorneo")
            .Append("      , T.Estado, T.FechaInicio, T.FechaFin,T.MaximoJugadores")
            ' Results are ordered by the tournament's start date, not by the matched game dates.
            .Append("      ORDER BY T.FechaInicio ASC ")

        End With
        Return GetDataTable(stb.ToString)

    End Function

    Public Function GetCategoriasPorTorneo(ByVal idTorneo As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            .Append("SELECT TC.IdCategoriaTorneo")
            .Append("	,CT.NombreCategoriaTorneo")
            .Append(" FROM TorneosCategorias TC")
            ' CategoriasTorneos is joined only for the name; a category id with no match still
            ' appears, with a NULL name.
            .Append(" LEFT JOIN CategoriasTorneos CT ON TC.IdCategoriaTorneo = CT.IdCategoriaTorneo")
            .AppendFormat(" WHERE TC.IdTorneo = {0}", idTorneo)
        End With
        Return GetDataTable(stb.ToString)
    End Function

    Public Function GetSociosPorTorneos(ByVal idTorneo As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            .Append("SELECT TS.IdTorneo")
            .Append("      ,TS.TipoDocSocio")
            .Append("      ,TS.NroDocSocio")
            .Append("      ,S.NombreSocio")
            .Append("      ,S.Matricula")
            .Append("      ,TS.FechaInscripcion")
            .Append("      ,TS.Pago")
            .Append("      ,TS.MontoAbonado")
            .Append("      ,TS.Handicap")
            .Append("      ,TS.IdCategoriaTorneo")
            .Append("      ,CT.NombreCategoriaTorneo")
            .Append("      ,S.EsVisitante")
            .Append("  FROM TorneosSocios TS ")
            ' Members are matched on the pair TipoDocSocio plus NroDocSocio. A registration with
            ' no matching Socios row keeps its TorneosSocios columns and gets NULL member fields.
            .Append("  LEFT JOIN Socios S ON TS.TipoDocSocio = S.TipoDocSocio AND TS.NroDocSocio = S.NroDocSocio")
            .Append("  LEFT JOIN CategoriasTorneos CT ON CT.IdCategoriaTorneo = TS.IdCategoriaTorneo ")
            .AppendFormat("  WHERE TS.IdTorneo = {0}", idTorneo)
        End With
        Return GetDataTable(stb.ToString)
    End Function

#End Region

#End Region

#Region "Buscar"

    ''' <summary>
    ''' Includes NombreTipoTorneo, which comes from the joined TiposTorneos table, so Buscar remaps
    ''' it.
    ''' </summary>
    Private Shared ReadOnly ColumnasBuscar As String() = {"IdTorneo", "NombreTorneo", "IdTipoTorneo", "NombreTipoTorneo", "Estado", "FechaInicio", "FechaFin", "MaximoJugadores"}

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        Dim nombreColumna As String = Array.Find(ColumnasBuscar, Function(c) String.Equals(c, columna, StringComparison.OrdinalIgnoreCase))
        If nombreColumna Is Nothing Then
            Throw New ArgumentException("Columna no válida", "columna")
        End If
        columna = "T." & nombreColumna
        ' Every accepted name gets the T alias first, and the one column from the join is then
        ' switched to TT. The array entry has exact casing, so this comparison matches even when
        ' the caller used other casing.
        If columna = "T.NombreTipoTorneo" Then
            columna = "TT.NombreTipoTorneo"
        End If
        Dim stb As New Text.StringBuilder("")
        SelectTexto(stb)
        With stb
            .AppendLine("  WHERE ")
            .Append(columna)
            ' Non-text columns such as FechaInicio or MaximoJugadores are also compared with LIKE,
            ' so SQL Server converts them to text before matching the pattern.
            .Append(" LIKE '%")
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With
        Return GetDataTable(stb.ToString)

    End Function

#End Region

#Region "Incrementales"
    Public Function GetIdMaximo() As Integer

        Dim resultado As Integer
        Dim stb As New Text.StringBuilder("")
        With stb
            .AppendLine("SELECT MAX(IdTorneo) AS maximo ")
            .AppendLine(" FROM Torneos ")
        End With
        Dim dt As DataTable = GetDataTable(stb.ToString)
        ' An empty Torneos table gives NULL from MAX, which reads back as an empty string, so 0 is
        ' returned.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            resultado = Integer.Parse(dt.Rows(0)("maximo").ToString)
        Else
            resultado = 0
        End If
        Return resultado
    End Function

#End Region


End Class
