' Runs insert, update, delete and a sorted listing for infraction types. Each method builds
' literal SQL and passes it to Execute or GetDataTable. None of these writes calls Sincroniza_I.
Imports Brivitia.Datos

Public Class TiposInfracciones
    Inherits Brivitia.SqlServer.Comunes


    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Sub TiposInfracciones_I(ByVal IdTipoInfraccion As Integer, ByVal NombreTipoInfraccion As String)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("INSERT INTO TiposInfracciones  ")
            .AppendLine("  (IdTipoInfraccion, ")
            .AppendLine("   NombreTipoInfraccion)  ")
            .AppendLine(" VALUES (")
            .AppendLine(IdTipoInfraccion & ", ")
            ' A null name is stored as an empty string, and single quotes are doubled so the
            ' literal stays intact.
            .AppendLine("'" & If(NombreTipoInfraccion, "").Replace("'", "''") & "') ")
        End With

        Execute(stb.ToString)
    End Sub

    Public Sub TiposInfracciones_U(ByVal IdTipoInfraccion As Integer, ByVal NombreTipoInfraccion As String)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("UPDATE TiposInfracciones SET ")
            .AppendLine("   NombreTipoInfraccion = '" & If(NombreTipoInfraccion, "").Replace("'", "''") & "' ")
            .AppendLine(" WHERE IdTipoInfraccion = " & IdTipoInfraccion)
        End With

        Execute(stb.ToString)
    End Sub

    Public Sub TiposInfracciones_D(ByVal IdTipoInfraccion As Integer)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("DELETE FROM TiposInfracciones  ")
            .AppendLine(" WHERE IdTipoInfraccion = " & IdTipoInfraccion)
        End With

        Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Returns every type ordered by name. There is no active flag, so all rows are returned.
    ''' </summary>
    Public Function TiposInfracciones_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("SELECT R.IdTipoInfraccion, ")
            .AppendLine("       R.NombreTipoInfraccion ")
            .AppendLine("  FROM TiposInfracciones R ")
            .AppendLine(" ORDER BY R.NombreTipoInfraccion ")
        End With

        Return GetDataTable(stb.ToString)
    End Function
End Class
