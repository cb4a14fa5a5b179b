' Builds SQL text to insert and delete rows of MovimientosInfraccionesVisitantes and to read its
' highest IdMovimientoInfraccion. Each write runs through the inherited Execute, and the same SQL
' text then goes to Sincroniza_I along with the table name.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.SqlServer

Public Class MovimientosInfraccionesVisitantes : Inherits Comunes

	Public Sub New(ByVal da As DataAccess)
		MyBase.New(da)
	End Sub

	Public Sub MovimientosInfraccionesVisitantes_I(ByVal IdMovimientoInfraccion As Int32, _
												   ByVal TipoDocVisitante As String, _
												  ByVal NroDocVisitante As Int32)

		Dim strSQL As New Text.StringBuilder("")
		strSQL.Length = 0
		Dim stb As Text.StringBuilder = strSQL
		stb.AppendLine("INSERT INTO MovimientosInfraccionesVisitantes ")
		stb.AppendLine("           (IdMovimientoInfraccion ")
		stb.AppendLine("           ,TipoDocVisitante ")
		stb.AppendLine("           ,NroDocVisitante  ")
		stb.AppendLine(") VALUES (")
		stb.AppendFormat(" {0}", IdMovimientoInfraccion)
		' A Nothing document type becomes an empty quoted literal, and single quotes are doubled
		' so the value stays inside the SQL string.
		stb.AppendFormat(" ,'{0}'", If(TipoDocVisitante, "").Replace("'", "''"))
		stb.AppendFormat(" ,{0}", NroDocVisitante)
		stb.AppendLine(")")
		Execute(strSQL.ToString)
		Sincroniza_I(strSQL.ToString, "MovimientosInfraccionesVisitantes")
	End Sub

	Public Sub MovimientosInfraccionesVisitantes_D(ByVal IdMovimientoInfraccion As Int64)

		Dim strSQL As New Text.StringBuilder("")
		Dim stb As Text.StringBuilder = strSQL
		stb.AppendLine("DELETE FROM MovimientosInfraccionesVisitantes")
		stb.AppendLine(" WHERE IdMovimientoInfraccion = " & IdMovimientoInfraccion.ToString)
		Execute(strSQL.ToString)
		Sincroniza_I(strSQL.ToString, "MovimientosInfraccionesVisitantes")
	End Sub

	Public Function GetUltimoNroMovimientoVisitante() As Integer

		Dim strSQL As New StringBuilder("")
		strSQL.Length = 0
		strSQL.Append("SELECT MAX(IdMovimientoInfraccion) AS Maximo FROM MovimientosInfraccionesVisitantes")
		Dim dt As DataTable = _da.GetDataTable(strSQL.ToString)

		Dim _Maximo As Integer = 0
		' MAX over an empty table still returns one row holding DBNull, whose ToString is empty,
		' so the method returns 0 in that case.
		If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("Maximo").ToString) Then
			_Maximo = Integer.Parse(dt.Rows(0)("Maximo").ToString)
		End If

		Return _Maximo

	End Function

End Class
