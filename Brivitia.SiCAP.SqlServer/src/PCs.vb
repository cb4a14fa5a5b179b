' Builds and runs SQL for the PCs table, where NombrePC identifies a machine and the other columns
' hold its IdPorteria and two connection flags. Writes go through the inherited Execute and reads
' go through GetDataTable. Each read starts from SelectTexto and then adds its own WHERE or ORDER
' BY.
Option Strict On
Option Explicit On
Imports System.Text
Imports Brivitia.Datos

Public Class PCs
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Both flags go through GetStringFromBoolean and are wrapped in quotes, and string values have
    ''' their single quotes doubled.
    ''' </summary>
    Public Sub PCs_I(ByVal nombrePC As String,
                        ByVal idPorteria As String, ByVal permiteConectar As Boolean, ByVal conectaAutmaticamente As Boolean)
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("INSERT INTO PCs")
            .AppendLine("   (NombrePC")
            .AppendLine("   ,IdPorteria")
            .AppendLine("   ,PermiteConectar")
            .AppendLine("   ,ConectaAutmaticamente")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   '" & Replace(nombrePC, "'", "''") & "'")
            .AppendLine("   ,'" & Replace(idPorteria, "'", "''") & "'")
            .AppendLine("   ,'" & GetStringFromBoolean(permiteConectar) & "'")
            .AppendLine("   ,'" & GetStringFromBoolean(conectaAutmaticamente) & "'")
            .AppendLine(")")
        End With

        MyBase.Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' NombrePC only selects the row, so a machine cannot be renamed here. The flags are joined as
    ''' the Boolean's own text, for example 'False'.
    ''' </summary>
    Public Sub PCs_U(ByVal nombrePC As String,
                        ByVal idPorteria As String, ByVal permiteConectar As Boolean, ByVal conectaAutmaticamente As Boolean)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("UPDATE PCs SET ")
            .AppendLine("   IdPorteria = '" & Replace(idPorteria, "'", "''") & "'")
            .AppendLine("   ,PermiteConectar = '" & permiteConectar & "'")
            .AppendLine("   ,ConectaAutmaticamente = '" & conectaAutmaticamente & "'")
            .AppendLine(" WHERE NombrePC = '" & Replace(nombrePC, "'", "''") & "'")
        End With

        MyBase.Execute(stb.ToString)

    End Sub

    Public Sub PCs_D(ByVal nombrePC As String)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("DELETE FROM PCs")
            .AppendLine(" WHERE NombrePC = '" & Replace(nombrePC, "'", "''") & "'")
        End With

        MyBase.Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Clears the builder first, so callers must append after calling it. Columns are unqualified
    ''' because PCs is the only table in the FROM clause.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT NombrePC")
            .AppendLine("      ,IdPorteria,permiteConectar,conectaAutmaticamente")
            .AppendLine("  FROM PCs")
        End With
    End Sub
    Public Function PCs_GA() As DataTable

        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        stb.Append("  ORDER BY NombrePC")

        Return MyBase.GetDataTable(stb.ToString)

    End Function

    Public Function PCs_G1(ByVal nombrePC As String) As DataTable

        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        stb.AppendLine(" WHERE NombrePC = '" & Replace(nombrePC, "'", "''") & "'")

        Return MyBase.GetDataTable(stb.ToString)

    End Function

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        ' No alias is added because the query reads one table. The name is bracketed with ]
        ' doubled, so IdPorteria becomes [IdPorteria].
        columna = "[" & columna.Replace("]", "]]") & "]"
        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        With stb
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            ' Quotes in the value are doubled, and the value is wrapped in % for a substring
            ' match.
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With
        Return MyBase.GetDataTable(stb.ToString)

    End Function

End Class
