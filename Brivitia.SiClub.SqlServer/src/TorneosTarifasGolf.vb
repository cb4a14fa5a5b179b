' Stores the amount charged for each golf rate in each tournament, and finds which of a
' tournament's rates apply to a player's age and member category or visitor status. Every method
' builds its SQL as text in a StringBuilder and runs it through the inherited Execute or
' GetDataTable. Each write then passes the same statement text and the table name to Sincroniza_I.
' The plain reads start from SelectTexto's shared column list and append their own WHERE clause.
' The category and visitor lookups join TarifasGolf to filter on its age range.
Imports System.Text
Imports Brivitia.SqlServer
Imports Brivitia.Datos

Public Class TorneosTarifasGolf
	Inherits Comunes

	Public Sub New(ByVal da As DataAccess)
		MyBase.New(da)
	End Sub
#Region "CRUD"

	''' <summary>
	''' Rows are keyed by the tournament and rate pair. Monto is formatted with InvariantCulture so
	''' the decimal separator is always a period whatever the thread culture: 1234.5 becomes 1234.5,
	''' not 1234,5, which the SQL text could not read as one number.
	''' </summary>
	Public Sub TorneosTarifasGolf_I(ByVal IdTorneo As Integer, ByVal IdTarifaGolf As Integer, ByVal Monto As Decimal)
		Dim stb As New StringBuilder("")
		With stb
			.Append("INSERT INTO TorneosTarifasGolf")
			.Append("           (IdTorneo")
			.Append("           ,IdTarifaGolf")
			.Append("           ,Monto)")
			.Append("     VALUES")
			.AppendFormat("           ({0}", IdTorneo)
			.AppendFormat("           ,{0}", IdTarifaGolf)
			.AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0})", Monto)
		End With
		Execute(stb.ToString)
		' Sincroniza_I runs only after Execute returns, and it gets the exact statement that was
		' executed.
		Sincroniza_I(stb.ToString, "TorneosTarifasGolf")
	End Sub

	Public Sub TorneosTarifasGolf_U(ByVal IdTorneo As Integer, ByVal IdTarifaGolf As Integer, ByVal Monto As Decimal)
		Dim stb As New StringBuilder("")
		With stb
			.Append("UPDATE TorneosTarifasGolf")
			.Append("   SET ")
			' InvariantCulture here matches the insert, so amounts are written in the same form.
			.AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      Monto = {0}", Monto)
			.AppendFormat(" WHERE IdTorneo = {0}", IdTorneo)
			.AppendFormat("  AND    IdTarifaGolf = {0}", IdTarifaGolf)
		End With
		Execute(stb.ToString)
		Sincroniza_I(stb.ToString, "TorneosTarifasGolf")
	End Sub

	Public Sub TorneosTarifasGolf_D(ByVal IdTorneo As Integer, ByVal IdTarifaGolf As Integer)
		Dim stb As New StringBuilder("")
		With stb
			.Append("DELETE FROM TorneosTarifasGolf")
			.AppendFormat(" WHERE IdTorneo = {0}", IdTorneo)
			.AppendFormat("  AND    IdTarifaGolf = {0}", IdTarifaGolf)
		End With
		Execute(stb.ToString)
		Sincroniza_I(stb.ToString, "TorneosTarifasGolf")
	End Sub

#End Region

#Region "SELECTs"
	''' <summary>
	''' Appends the column list and the TTG alias without a WHERE clause. Callers must call it first
	''' on an empty builder and then append " WHERE ...". The trailing space after the alias keeps
	''' the two parts from running together.
	''' </summary>
	Private Sub SelectTexto(ByVal stb As StringBuilder)
		With stb
			.Append("SELECT TTG.IdTorneo")
			.Append("      ,TTG.IdTarifaGolf")
			.Append("      ,TTG.Monto")
			.Append("  FROM TorneosTarifasGolf TTG ")
		End With
	End Sub

	Public Function TorneosTarifasGolf_GA() As DataTable
		Dim stb As New StringBuilder("")
		With stb
			SelectTexto(stb)
		End With
		Return GetDataTable(stb.ToString)
	End Function

	Public Function TorneosTarifasGolf_G1(ByVal IdTorneo As Integer, ByVal IdTarifaGolf As Integer) As DataTable
		Dim stb As New StringBuilder("")
		With stb
			SelectTexto(stb)
			.AppendFormat(" WHERE TTG.IdTorneo = {0}", IdTorneo)
			.AppendFormat("  AND    TTG.IdTarifaGolf = {0}", IdTarifaGolf)
		End With
		Return GetDataTable(stb.ToString)
	End Function

	''' <summary>
	''' True when at least one row matches the pair. An empty result gives False.
	''' </summary>
	Public Function Existe(ByVal IdTorneo As Integer, ByVal IdTarifaGolf As Integer) As Boolean
		Dim stb As New StringBuilder("")
		Dim dt As DataTable
		With stb
			.Append("SELECT IdTorneo FROM TorneosTarifasGolf")
			.Append("      WHERE ")
			.AppendFormat(" IdTorneo = {0} ", IdTorneo)
			.AppendFormat(" AND IdTarifaGolf = {0} ", IdTarifaGolf)
		End With
		dt = GetDataTable(stb.ToString)
		If dt.Rows.Count > 0 Then
			Return True
		Else
			Return False
		End If
	End Function

	Public Function GetPorTorneo(ByVal IdTorneo As Integer) As DataTable
		Dim stb As New StringBuilder("")
		
		With stb
			SelectTexto(stb)
			.AppendFormat(" WHERE TTG.IdTorneo = {0}", IdTorneo)
		End With
		Return GetDataTable(stb.ToString())

	End Function

	''' <summary>
	''' Deletes every rate row of the tournament in one statement. The sync step receives that
	''' single statement rather than one per row.
	''' </summary>
	Public Sub EliminoTarifasXTorneos(ByVal IdTorneo As Integer)
		Dim stb As New StringBuilder("")
		With stb
			.Append("DELETE FROM TorneosTarifasGolf")
			.Append("      WHERE ")
			.AppendFormat(" IdTorneo = {0} ", IdTorneo)
		End With

		Execute(stb.ToString)
		Sincroniza_I(stb.ToString, "TorneosTarifasGolf")

	End Sub

#End Region
#Region "Varios"
	Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
		' The column name is wrapped in brackets, and any ']' is doubled so the input stays one
		' identifier. For example, Monto becomes TTG.[Monto], and a null name becomes TTG.[].
		columna = "TTG.[" & If(columna, "").Replace("]", "]]") & "]"
		Dim stb As New StringBuilder("")
		With stb
			SelectTexto(stb)
			.AppendLine("  WHERE ")
			.Append(columna)
			.Append(" LIKE '%")
			' Single quotes in the search value are doubled, and the value is wrapped in % for a
			' contains match. For example, O'Neil becomes '%O''Neil%'.
			.Append(If(valor, "").Replace("'", "''"))
			.Append("%'")
		End With
		Return GetDataTable(stb.ToString())
	End Function
#End Region
#Region "Tarifas Por CategoriasSocios"
	Public Function GetTarifasPorTorneo(ByVal idTorneo As Integer) As DataTable
		Dim stb As New StringBuilder("")
		With stb
			SelectTexto(stb)
			' The unqualified IdTorneo resolves to TTG, the only table in FROM, so the result
			' equals GetPorTorneo's.
			.AppendFormat("  WHERE IdTorneo = {0}", idTorneo)
		End With
		Return GetDataTable(stb.ToString())
	End Function

	''' <summary>
	''' Returns the tournament's rates whose TarifasGolf age range contains edad, inclusive at both
	''' ends, and that are linked to the member category. For example, edad 30 matches AñosDesde 18
	''' and AñosHasta 40, but not AñosHasta 29. The WHERE clause tests columns of both left-joined
	''' tables, so rows without a match there are dropped, as with inner joins.
	''' </summary>
	Public Function GetPorCategoriaSocios(ByVal idCategoria As Integer,
																				ByVal edad As Integer,
																				ByVal idTorneo As Integer) As DataTable
		Dim stb As New StringBuilder("")
		With stb
			.Append("SELECT TG.IdTarifaGolf      ,TG.NombreTarifaGolf      ,TG.MontoSugerido      ,TG.AñosDesde      ,TG.AñosHasta ")
			.Append(" ,TTG.IdTorneo FROM TorneosTarifasGolf TTG")
			.Append(" LEFT JOIN TarifasGolf TG ON TTG.IdTarifaGolf = TG.IdTarifaGolf")
			.Append(" LEFT JOIN CategoriasSociosTarifasGolf CSTG ON CSTG.IdTarifaGolf = TG.IdTarifaGolf  ")
			.AppendFormat(" WHERE CSTG.IdCategoriaSocio = {0} AND TG.AñosDesde <= {1} AND TG.AñosHasta >= {1}", idCategoria, edad)
			.AppendFormat(" AND TTG.IdTorneo = {0}", idTorneo)
		End With
		Return GetDataTable(stb.ToString)
	End Function

	''' <summary>
	''' Same age test as GetPorCategoriaSocios, but it keeps only rates flagged ParaVisitante = 1
	''' and ignores member categories.
	''' </summary>
	Public Function GetParaNoSocios(ByVal edad As Integer, ByVal idTorneo As Integer) As DataTable
		Dim stb As New StringBuilder("")
		With stb
			.Append("SELECT TG.IdTarifaGolf      ,TG.NombreTarifaGolf      ,TG.MontoSugerido      ,TG.AñosDesde      ,TG.AñosHasta ")
			.Append(" ,TTG.IdTorneo FROM TorneosTarifasGolf TTG")
			.Append(" LEFT JOIN TarifasGolf TG ON TTG.IdTarifaGolf = TG.IdTarifaGolf")
			.AppendFormat(" WHERE TG.ParaVisitante = 1")
			.AppendFormat(" AND TG.AñosDesde <= {0} AND TG.AñosHasta >= {0} ", edad)
			.AppendFormat(" AND TTG.IdTorneo = {0}", idTorneo)
		End With
		Return GetDataTable(stb.ToString)
	End Function

#End Region

End Class
