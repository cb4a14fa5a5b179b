' Manages the TorneosCategorias link rows that attach a tournament category to a tournament, keyed
' by the pair IdTorneo plus IdCategoriaTorneo. Each write builds one statement, runs it with
' Execute, and passes the same text to Sincroniza_I under this table name. Reads either reuse
' SelectTexto with an appended WHERE or, in Existe, query directly and turn the row count into a
' Boolean.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SqlServer

Public Class TorneosCategorias
    Inherits Comunes

#Region "Tablas"

#Region "TorneosCategorias"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub
	
	''' <summary>
	''' Nothing here checks whether the pair already exists; Existe answers that separately.
	''' </summary>
	Public Sub TorneosCategorias_I(ByVal IdTorneo As Integer, ByVal IdCategoriaTorneo As Integer)
		
		
		Dim stb As New System.Text.StringBuilder("")
		
		With stb
			.Append("INSERT INTO TorneosCategorias")
			.Append("           (IdTorneo")
			.Append("           ,IdCategoriaTorneo)")
			.Append("     VALUES")
			.AppendFormat("           ({0}", IdTorneo)
			.AppendFormat("           ,{0})", IdCategoriaTorneo)
		End With
		Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TorneosCategorias")

    End Sub
	
	''' <summary>
	''' Removes a single pair, while EliminoCategoriasXTorneos removes every category of the
	''' tournament at once.
	''' </summary>
	Public Sub TorneosCategorias_D(ByVal IdTorneo As Integer, ByVal IdCategoriaTorneo As Integer)
		
		Dim stb As New System.Text.StringBuilder("")
		
		With stb
			.Append("DELETE FROM TorneosCategorias")
			.Append("      WHERE ")
			.AppendFormat(" IdTorneo = {0} ", IdTorneo)
			.AppendFormat(" AND IdCategoriaTorneo = {0} ", IdCategoriaTorneo)
		End With
		Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TorneosCategorias")

    End Sub

    ''' <summary>
    ''' Deletes by IdTorneo alone; an IdTorneo with no rows deletes nothing.
    ''' </summary>
    Public Sub EliminoCategoriasXTorneos(ByVal IdTorneo As Integer)

        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("DELETE FROM TorneosCategorias")
            .Append("      WHERE ")
            .AppendFormat(" IdTorneo = {0} ", IdTorneo)
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TorneosCategorias")

    End Sub

    Public Function GetCategoriasPorTorneo(ByVal idTorneo As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        SelectTexto(stb)
        With stb
            ' The column name is unqualified, which works because SelectTexto reads from a single
            ' table.
            .AppendFormat("  WHERE IdTorneo = {0}", idTorneo)
        End With
        Return GetDataTable(stb.ToString)
    End Function

    Public Function Existe(IdTorneo As Integer, idCategoria As Integer) As Boolean
        Dim resultado As Boolean

        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Append("SELECT IdTorneo FROM TorneosCategorias")
            .Append("      WHERE ")
            .AppendFormat(" IdTorneo = {0} ", IdTorneo)
            .AppendFormat(" AND IdCategoriaTorneo = {0} ", idCategoria)
        End With
        Dim dt = GetDataTable(stb.ToString)
        ' True when at least one row has the pair, False for zero rows.
        If dt.Rows.Count > 0 Then
            resultado = True
        Else
            resultado = False
        End If
        Return resultado
    End Function

    ''' <summary>
    ''' Returns only the two key columns. Category names come from Torneos.GetCategoriasPorTorneo,
    ''' which joins CategoriasTorneos.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
		With stb
			.Append("SELECT TC.IdTorneo")
			.Append("      ,TC.IdCategoriaTorneo")
			.Append("  FROM TorneosCategorias TC ")
		End With
		
	End Sub
	
	Public Function TorneosCategorias_GA() As DataTable
		
		Dim stb As New System.Text.StringBuilder("")
		SelectTexto(stb)
		Return GetDataTable(stb.ToString)
		
	End Function
	
	Public Function TorneosCategorias_G1(ByVal IdTorneo As Integer, ByVal IdCategoriaTorneo As Integer) As DataTable
		
		Dim stb As New System.Text.StringBuilder("")
		SelectTexto(stb)
		With stb
			.Append("      WHERE ")
			.AppendFormat(" TC.IdTorneo = {0} ", IdTorneo)
			.AppendFormat(" AND TC.IdCategoriaTorneo = {0} ", IdCategoriaTorneo)
		End With
		Return GetDataTable(stb.ToString)
		
	End Function
	
#End Region	
	
#End Region	
	
	
End Class
