' Maintains the MotivosQuiebres rows of IdMotivoQuiebre, NombreMotivoQuiebre and DiasAlerta,
' building each SQL statement as text and running it through the inherited Execute or
' GetDataTable. The list from MotivosQuiebres_GA leaves out ids of 100 and above, while
' MotivosQuiebres_G1 and Buscar apply no such range filter.
Imports System.Text

''' <summary>
''' Clase MotivosQuiebres
''' </summary>
Public Class MotivosQuiebres : Inherits Comunes

    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The key is not generated here, and the name has its quotes doubled. DiasAlerta is written
    ''' inside quotes, which leaves its conversion to a number to the server.
    ''' </summary>
    Public Sub MotivosQuiebres_I(ByVal idMotivoQuiebre As Integer, ByVal nombreMotivoQuiebre As String, ByVal DiasAlerta As Integer)

        Dim stb As New StringBuilder("")

        With stb
            .Append(" INSERT INTO MotivosQuiebres")
            .Append("           (IdMotivoQuiebre")
            .Append("           ,NombreMotivoQuiebre")
            .Append("           ,DiasAlerta)")
            .Append("     VALUES")
            .AppendFormat("           ({0}", idMotivoQuiebre)
            .AppendFormat("           ,'{0}'", Replace(nombreMotivoQuiebre, "'", "''"))
            .AppendFormat("           ,'{0}')", DiasAlerta)
        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Changes the name and alert days of the row with this id. DiasAlerta is written unquoted
    ''' here.
    ''' </summary>
    Public Sub MotivosQuiebres_U(ByVal idMotivoQuiebre As Integer, ByVal nombreMotivoQuiebre As String, ByVal diasAlerta As Integer)

        Dim stb As New StringBuilder("")

        With stb
            .Append("UPDATE MotivosQuiebres")
            .AppendFormat("   SET NombreMotivoQuiebre = '{0}'", Replace(nombreMotivoQuiebre, "'", "''"))
            .AppendFormat("   , DiasAlerta = {0}", diasAlerta)
            .AppendFormat(" WHERE IdMotivoQuiebre = {0}", idMotivoQuiebre)
        End With

        Execute(stb.ToString)

    End Sub

    Public Sub MotivosQuiebres_D(ByVal idMotivoQuiebre As Integer)

        Dim stb As New StringBuilder("")

        With stb
            .Append("DELETE FROM MotivosQuiebres")
            .AppendFormat(" WHERE IdMotivoQuiebre = {0}", idMotivoQuiebre)
        End With

        Execute(stb.ToString)

    End Sub

    Private Sub SelectTexto(ByVal stb As StringBuilder)

        With stb
            .Append("SELECT TN.IdMotivoQuiebre")
            .Append("      ,TN.NombreMotivoQuiebre")
            .Append("      ,TN.DiasAlerta")
            .Append("  FROM MotivosQuiebres TN")
        End With

    End Sub

    ''' <summary>
    ''' Lists only ids below 100, sorted by name, so id 99 appears but 100 does not.
    ''' </summary>
    Public Function MotivosQuiebres_GA() As DataTable
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  WHERE TN.idMotivoQuiebre < 100")
            .Append("  ORDER BY TN.NombreMotivoQuiebre")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' There is no range filter here, so an id of 100 or more is still found.
    ''' </summary>
    Public Function MotivosQuiebres_G1(ByVal idMotivoQuiebre As Integer) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE TN.IdMotivoQuiebre = {0}", idMotivoQuiebre)
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Wraps the column in brackets under alias TN with ] doubled, and matches valor, with its
    ''' quotes doubled, anywhere in that column.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        columna = "TN.[" & Replace(columna, "]", "]]") & "]"
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .Append("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With

        Return GetDataTable(stb.ToString)

    End Function

End Class
