Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports Brivitia.Datos

''' <summary>
''' Reads and writes rows of TipoCancha. The write methods here only call Execute, and none of them
''' passes its statement to Sincroniza_I.
''' </summary>
Public Class TiposCancha
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles single quotes for a quoted literal; Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds prefix.[columna], doubling any closing bracket; Nothing gives prefix.[].
    ''' </summary>
    Private Shared Function CitarColumna(ByVal prefijo As String, ByVal columna As String) As String
        If columna Is Nothing Then columna = String.Empty
        Return prefijo & ".[" & columna.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Each clause goes on its own line through AppendLine. The id is written with ToString, and
    ''' the name is quoted after its quotes are doubled.
    ''' </summary>
    Public Sub TiposCancha_I(ByVal idTipoCancha As Int32, ByVal NombretipoCancha As String)
        Dim stb As New StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("INSERT INTO TipoCancha")
            .AppendLine("   (idTipoCancha")
            .AppendLine("   ,NombretipoCancha")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & idTipoCancha.ToString)
            .AppendLine("   ,'" & EscaparTexto(NombretipoCancha) & "'")
            .AppendLine(")")
        End With

        Me.Execute(stb.ToString)

        Return
    End Sub

    ''' <summary>
    ''' Only NombretipoCancha changes, and an id with no matching row updates nothing.
    ''' </summary>
    Public Sub TiposCancha_U(ByVal idTipoCancha As Int32, ByVal NombretipoCancha As String)
        Dim stb As New StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("UPDATE TipoCancha SET ")
            .AppendLine("   NombretipoCancha = '" & EscaparTexto(NombretipoCancha) & "'")
            .AppendLine(" WHERE idTipoCancha = " & idTipoCancha.ToString)
        End With

        Me.Execute(stb.ToString)

        Return
    End Sub

    ''' <summary>
    ''' Deletes the type without consulting TieneCanchasAsociadas itself.
    ''' </summary>
    Public Sub TiposCancha_D(ByVal idTipoCancha As Int32)
        Dim stb As New StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("DELETE FROM TipoCancha")
            .AppendLine(" WHERE idTipoCancha = " & idTipoCancha.ToString)
        End With

        Me.Execute(stb.ToString)

        Return
    End Sub

    ''' <summary>
    ''' Clears the builder before writing, so it must be the first thing appended: anything added
    ''' earlier is lost. Because it selects TC.*, the result columns follow the table's current
    ''' definition.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0

        With stb
            .AppendLine("SELECT TC.* ")
            .AppendLine(" FROM TipoCancha TC")
        End With

        Return
    End Sub

    ''' <summary>
    ''' For example, ("NombretipoCancha", "Par") yields WHERE TC.[NombretipoCancha] LIKE '%Par%'; a
    ''' Nothing valor matches every non-null value.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = CitarColumna("TC", columna)

        Dim strSQL As New StringBuilder("")
        With strSQL
            SelectTexto(strSQL)
            .AppendLine(" WHERE " & columna & " LIKE '%" & EscaparTexto(valor) & "%'")
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    ''' <summary>
    ''' Returns all types sorted by name.
    ''' </summary>
    Public Function TiposCancha_GA() As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .Append("  ORDER BY TC.NombretipoCancha")
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    Public Function TiposCancha_G1(ByVal idTipoCancha As Int32) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendLine(" WHERE idTipoCancha = " & idTipoCancha.ToString)
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    ''' <summary>
    ''' Uses the same substring match on the name, with results returned in name order.
    ''' </summary>
    Public Function GetPorNombre(ByVal NombretipoCancha As String) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendLine(" WHERE TC.NombretipoCancha LIKE '%" & EscaparTexto(NombretipoCancha) & "%'")
            .AppendLine(" ORDER BY TC.NombretipoCancha")
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function


    ''' <summary>
    ''' Returns the raw one-row table with the column maximo. Its value is DBNull when TipoCancha is
    ''' empty, so callers must check it before converting.
    ''' </summary>
    Public Function TipoCancha_GetIdMaximo() As DataTable
        Dim stb As New StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("SELECT MAX(idTipoCancha) AS maximo ")
            .AppendLine(" FROM TipoCancha")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns True when at least one Canchas row refers to the type; for example, a type used by
    ''' two canchas yields 2 rows, so True.
    ''' </summary>
    Public Function TieneCanchasAsociadas(ByVal idTipoCancha As Integer) As Boolean
        Dim strSQL As New StringBuilder("")

        strSQL.Length = 0

        With strSQL
            .AppendLine("SELECT idCancha ")
            .AppendLine(" FROM Canchas")
            .AppendLine(" WHERE Canchas.idTipoCancha= " & idTipoCancha.ToString)
        End With

        Return Me.GetDataTable(strSQL.ToString).Rows.Count > 0
    End Function

End Class
