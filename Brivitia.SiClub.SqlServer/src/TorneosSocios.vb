' Keeps the registrations of club members in tournaments in TorneosSocios, where a row is
' identified by IdTorneo together with the member's TipoDocSocio and NroDocSocio. Insert, update
' and delete each build one statement, run it with Execute, and pass the same text to
' Sincroniza_I. Plain reads reuse SelectTexto with an appended WHERE. GetJugadores, the two amount
' summaries and ExisteCategoriaEnTorneo write their own queries, joining Socios or
' CategoriasTorneos where names are needed.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SqlServer

Public Class TorneosSocios
    Inherits Comunes

#Region "Tablas"

#Region "TorneosSocios"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub
	
	Public Sub TorneosSocios_I(ByVal IdTorneo As Integer, ByVal TipoDocSocio As String, ByVal nroDocSocio As Long, ByVal fechaInscripcion As DateTime, ByVal pago As Boolean, ByVal montoAbonado As Decimal, ByVal handicap As Integer, ByVal idCategoriaTorneo As Integer, idTarifaGolf As Integer)
		
		Dim stb As New System.Text.StringBuilder("")
		
		With stb
			.Append("INSERT INTO TorneosSocios")
			.Append("           (IdTorneo")
			.Append("           ,TipoDocSocio")
			.Append("           ,NroDocSocio")
			.Append("           ,FechaInscripcion")
			.Append("           ,Pago")
			.Append("           ,MontoAbonado")
			.Append("           ,Handicap")
			.Append("           ,IdCategoriaTorneo")
            .Append("           ,IdTarifaGolf")
            .Append(" )    VALUES")
			.AppendFormat("           ({0}", IdTorneo)
			' The document type is text with its quotes doubled; the document number is a Long and
			' is written without quotes.
			.AppendFormat("           ,'{0}'", Replace(TipoDocSocio, "'", "''"))
			.AppendFormat("           ,{0}", nroDocSocio)
			' Only the date is written, so the stored FechaInscripcion carries no time of day from
			' the parameter.
			.AppendFormat("           ,'{0}'", fechaInscripcion.ToString("yyyyMMdd"))
			.AppendFormat("           ,{0}", GetStringFromBoolean(pago))
			' The invariant culture keeps a period as the decimal separator, so 1500.5 is written
			' as 1500.5. Under a culture that uses a comma, SQL would read the comma as starting a
			' separate value.
			.AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", montoAbonado)
            .AppendFormat("           ,{0}", handicap)
            .AppendFormat("           ,{0}", idCategoriaTorneo)
            .AppendFormat("           ,{0})", idTarifaGolf)
        End With
		Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TorneosSocios")

    End Sub
	
	Public Sub TorneosSocios_U(ByVal IdTorneo As Integer, ByVal TipoDocSocio As String, ByVal nroDocSocio As Long, ByVal fechaInscripcion As DateTime, ByVal pago As Boolean, ByVal montoAbonado As Decimal, ByVal handicap As Integer, ByVal idCategoriaTorneo As Integer, idTarifaGolf As Integer)
		
		
		Dim stb As New System.Text.StringBuilder("")
		
		With stb
			.Append("UPDATE TorneosSocios")
			.Append("   SET ")
			.AppendFormat("      FechaInscripcion = '{0}'", fechaInscripcion.ToString("yyyyMMdd"))
			.AppendFormat("      ,Pago = {0}", GetStringFromBoolean(pago))
			.AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,MontoAbonado = {0}", montoAbonado)
            .AppendFormat("      ,Handicap = {0}", handicap)
            .AppendFormat("      ,IdCategoriaTorneo = {0}", idCategoriaTorneo)
            .AppendFormat("      ,IdTarifaGolf = {0}", idTarifaGolf)
            ' The three key parts appear only in the WHERE clause, so this method cannot change
            ' the tournament or the member of a registration.
            .AppendFormat(" WHERE IdTorneo = {0}", IdTorneo)
			.AppendFormat("	AND TipoDocSocio = '{0}'", Replace(TipoDocSocio, "'", "''"))
			.AppendFormat("    AND NroDocSocio = {0}", nroDocSocio)
			
		End With
		Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TorneosSocios")

    End Sub
	
	Public Sub TorneosSocios_D(ByVal IdTorneo As Integer, ByVal TipoDocSocio As String, ByVal nroDocSocio As Long)
		
		Dim stb As New System.Text.StringBuilder("")
		
		With stb
			.Append("DELETE FROM TorneosSocios ")
			.AppendFormat(" WHERE IdTorneo = {0}", IdTorneo)
			.AppendFormat("	AND TipoDocSocio = '{0}'", Replace(TipoDocSocio, "'", "''"))
			' Matches one registration by its full key; a key with no match deletes nothing.
			.AppendFormat("    AND NroDocSocio = {0}", nroDocSocio)
		End With
		Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TorneosSocios")

    End Sub
	
	Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
		
		With stb
			.Append("SELECT TS.IdTorneo")
			.Append("      ,TS.TipoDocSocio")
			.Append("      ,TS.NroDocSocio")
			.Append("      ,TS.FechaInscripcion")
			.Append("      ,TS.Pago")
            .Append("      ,TS.MontoAbonado")
            .Append("      ,TS.Handicap")
            .Append("      ,TS.IdCategoriaTorneo")
            .Append("      ,TS.IdTarifaGolf")
            .Append("  FROM TorneosSocios TS ")
		End With
		
	End Sub

	Public Function TorneosSocios_GA() As DataTable
		
		Dim stb As New System.Text.StringBuilder("")
		SelectTexto(stb)
		Return GetDataTable(stb.ToString)
		
	End Function

    Public Function GetJugadores(ByVal idTorneo As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            ' Returns only the Socios columns. A registration with no matching member gives a row
            ' of all nulls.
            .Append("SELECT S.*")
            .Append("  FROM TorneosSocios TS ")
            .Append("  LEFT JOIN Socios S ON TS.TipoDocSocio = S.TipoDocSocio AND TS.NroDocSocio = S.NroDocSocio")
            .AppendFormat(" WHERE TS.IdTorneo = {0}", idTorneo)
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    Public Function GetPorTorneo(IdTorneo As Integer) As DataTable

        Dim stb As New System.Text.StringBuilder("")
        SelectTexto(stb)
        With stb
            .AppendFormat(" WHERE TS.IdTorneo = {0}", IdTorneo)
        End With
        Return GetDataTable(stb.ToString)
    End Function

    Public Function TorneosSocios_G1(ByVal IdTorneo As Integer, ByVal TipoDocSocio As String, ByVal nroDocSocio As Long) As DataTable
		
		Dim stb As New System.Text.StringBuilder("")
		SelectTexto(stb)
		With stb
			' The three conditions narrow the result to one member's registration in one
			' tournament.
			.AppendFormat(" WHERE TS.IdTorneo = {0}", IdTorneo)
			.AppendFormat("	AND TS.TipoDocSocio = '{0}'", Replace(TipoDocSocio, "'", "''"))
			.AppendFormat("    AND TS.NroDocSocio = {0}", nroDocSocio)
		End With
		Return GetDataTable(stb.ToString)
		
	End Function

    Public Function GetMontoPorHandicap(ByVal IdTorneo As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            ' Groups registrations by handicap value. For example, three players on handicap 12
            ' who paid 100, 100 and 150 give one row: 12, 3, 350.
            .Append("SELECT TS.Handicap, COUNT(TS.IdTorneo) Cantidad, SUM(TS.MontoAbonado) Monto  ")
            .Append(" FROM TorneosSocios TS")
            .AppendFormat(" WHERE TS.IdTorneo = {0}", IdTorneo)
            .Append(" GROUP BY TS.Handicap")
            .Append(" ORDER BY TS.Handicap")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    Public Function GetMontoPorCategoria(ByVal IdTorneo As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Append("SELECT CT.NombreCategoriaTorneo, COUNT(TS.IdTorneo) Cantidad, SUM(TS.MontoAbonado) Monto ")
            .Append(" FROM TorneosSocios TS")
            ' The LEFT JOIN keeps registrations whose category has no match; they are grouped
            ' together under a NULL name.
            .Append(" LEFT JOIN CategoriasTorneos CT ON TS.IdCategoriaTorneo = CT.IdCategoriaTorneo")
            .AppendFormat(" WHERE TS.IdTorneo = {0}", IdTorneo)
            .Append(" GROUP BY CT.NombreCategoriaTorneo")
            .Append(" ORDER BY CT.NombreCategoriaTorneo")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    Public Function ExisteCategoriaEnTorneo(ByVal IdTorneo As Integer, ByVal idCategoriaTorneo As Integer) As Boolean
        Dim resultado As Boolean
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Append("SELECT *")
            .Append(" FROM TorneosSocios")
            .AppendFormat(" WHERE IdTorneo = {0}", IdTorneo)
            .AppendFormat(" AND IdCategoriaTorneo = {0}", idCategoriaTorneo)
        End With
        Dim dt As DataTable = GetDataTable(stb.ToString)
        ' Returns True when no registration in the tournament uses the category, and False when at
        ' least one does.
        If dt.Rows.Count > 0 Then
            resultado = False
        Else
            resultado = True
        End If
        Return resultado
    End Function

#End Region

#End Region


End Class
