' Maintains the MotivosRetiros catalogue by IdMotivoRetiro through insert, update and delete. Each
' of these runs its SQL through Execute and then hands the same text, with the table name, to
' Sincroniza_I. The reads all start from the column list written by SelectTexto and append their
' own WHERE or ORDER BY.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

Public Class MotivosRetiros
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructor"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#End Region

#Region "Uso General"

    ''' <summary>
    ''' The caller supplies IdMotivoRetiro, and it is written as given rather than generated. Quotes
    ''' in the name are doubled, so it's becomes 'it''s'.
    ''' </summary>
    Public Sub MotivosRetiros_I(ByVal IdMotivoRetiro As Integer, ByVal NombreMotivoRetiro As String)

        Dim stb As New StringBuilder("")

        stb.Length = 0
        With stb
            .AppendLine("INSERT INTO MotivosRetiros ")
            .AppendLine("   (IdMotivoRetiro")
            .AppendLine("   ,NombreMotivoRetiro")
            .AppendLine(" ) VALUES (")
            .AppendLine(IdMotivoRetiro.ToString)
            .AppendLine("  ,'" + Replace(NombreMotivoRetiro, "'", "''") + "'")
            .AppendLine(")")
        End With

        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "MotivosRetiros")

    End Sub

    Public Sub MotivosRetiros_U(ByVal IdMotivoRetiro As Integer, ByVal NombreMotivoRetiro As String)

        Dim stb As New StringBuilder("")

        stb.Length = 0
        With stb
            .AppendLine("UPDATE MotivosRetiros ")
            .AppendLine("   SET NombreMotivoRetiro = '" + Replace(NombreMotivoRetiro, "'", "''") + "'")
            .AppendLine(" WHERE IdMotivoRetiro = " + IdMotivoRetiro.ToString)
        End With

        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "MotivosRetiros")

    End Sub

    ''' <summary>
    ''' Deleting an id that has no row affects nothing but still passes the statement to
    ''' Sincroniza_I.
    ''' </summary>
    Public Sub MotivosRetiros_D(ByVal IdMotivoRetiro As Integer)

        Dim stb As New StringBuilder("")

        With stb
            .AppendLine("DELETE FROM MotivosRetiros ")
            .AppendLine(" WHERE IdMotivoRetiro = " + IdMotivoRetiro.ToString)
        End With

        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "MotivosRetiros")

    End Sub

    ''' <summary>
    ''' Clears the builder before writing the SELECT, so callers must call it first and append WHERE
    ''' or ORDER BY afterwards.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)

        stb.Length = 0
        With stb
            .AppendLine("SELECT IdMotivoRetiro")
            .AppendLine("   ,NombreMotivoRetiro")
            .AppendLine("  FROM MotivosRetiros")
        End With

    End Sub

    Public Function MotivosRetiros_GA() As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" ORDER BY NombreMotivoRetiro")
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    Public Function MotivosRetiros_G1(ByVal IdMotivoRetiro As Integer) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE IdMotivoRetiro = " + IdMotivoRetiro.ToString)
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' columna is bracketed with any ] doubled, and valor is matched anywhere in the column with
    ''' its quotes doubled. % and _ in valor keep their LIKE meaning: "50%" gives LIKE '%50%%'.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE [" + Replace(columna, "]", "]]") + "] LIKE '%" + Replace(valor, "'", "''") + "%'")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

#End Region

End Class
