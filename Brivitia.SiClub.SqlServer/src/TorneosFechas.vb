' Stores and reads the game dates of each tournament in TorneosFechas, one row per IdTorneo and
' date. Every date goes through the format "yyyyMMdd 00:00:00", so rows are written at midnight.
' The delete and the lookup by date match them only because they format the date the same way.
' Writes run with Execute and pass the same text to Sincroniza_I.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SqlServer

Public Class TorneosFechas
    Inherits Comunes

#Region "Tablas"

#Region "TorneosFechas"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub
	
	Public Sub TorneosFechas_I(ByVal IdTorneo As Integer, ByVal FechaJuego As DateTime)
		
		Dim stb As New System.Text.StringBuilder("")
		
		With stb
			.Append("INSERT INTO TorneosFechas")
			.Append("           (IdTorneo")
			.Append("           ,FechaJuego)")
			.Append("     VALUES")
			.AppendFormat("           ({0}", IdTorneo)
			' The time of day on FechaJuego is dropped, and the date is written as midnight of
			' that day.
			.AppendFormat("           ,'{0}')", FechaJuego.ToString("yyyyMMdd 00:00:00"))
		End With
		Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TorneosFechas")

    End Sub
	
	Public Sub TorneosFechas_D(ByVal IdTorneo As Integer, ByVal FechaJuego As DateTime)
		
		Dim stb As New System.Text.StringBuilder("")
		
		With stb
			.Append(" DELETE FROM TorneosFechas ")
			.Append("     WHERE ")
			.AppendFormat(" IdTorneo = {0}", IdTorneo)
			' Formatting the same way as the insert lets a parameter with any time of day still
			' match the stored midnight value.
			.AppendFormat(" AND FechaJuego = '{0}'", FechaJuego.ToString("yyyyMMdd 00:00:00"))
		End With
		Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TorneosFechas")

    End Sub

    ''' <summary>
    ''' Removes every game date of the tournament in one statement.
    ''' </summary>
    Public Sub EliminoFechasXTorneo(ByVal IdTorneo As Integer)

        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append(" DELETE FROM TorneosFechas ")
            .Append("     WHERE ")
            .AppendFormat(" IdTorneo = {0}", IdTorneo)
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TorneosFechas")

    End Sub

    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
			.Append("SELECT TF.IdTorneo")
			.Append("      ,TF.FechaJuego")
			.Append("  FROM TorneosFechas TF ")
		End With
		
	End Sub
	
	Public Function TorneosFechas_GA() As DataTable
		
		Dim stb As New System.Text.StringBuilder("")
		SelectTexto(stb)
		Return GetDataTable(stb.ToString)
		
	End Function
	
	Public Function TorneosFechas_G1(ByVal IdTorneo As Integer, ByVal FechaJuego As DateTime) As DataTable
		
		Dim stb As New System.Text.StringBuilder("")
		SelectTexto(stb)
		With stb
			.Append("     WHERE ")
			' Unqualified column names work here because only TorneosFechas is read.
			.AppendFormat(" IdTorneo = {0}", IdTorneo)
			.AppendFormat(" AND FechaJuego = '{0}'", FechaJuego.ToString("yyyyMMdd 00:00:00"))
		End With
		Return GetDataTable(stb.ToString)
		
	End Function
	
	
#End Region	
	
#End Region	
	
	
End Class
