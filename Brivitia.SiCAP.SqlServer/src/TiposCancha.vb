' Builds SQL for the TipoCancha table, which holds an id and a NombreTipoCancha, and runs it
' through the base class's Execute or GetDataTable. Reads start from SelectTexto, which clears the
' builder and writes SELECT TC.* FROM TipoCancha TC; each caller then adds its WHERE or ORDER BY.
' TieneCanchasAsociadas looks in Canchas for courts that use a type, which a caller can check
' before TiposCancha_D removes that type.
Imports Brivitia.Datos
Imports System.Text

Public Class TiposCancha
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts under the caller's id; TipoCancha_GetIdMaximo returns the current highest id, from
    ''' which the next one can be derived.
    ''' </summary>
    Public Sub TiposCancha_I(ByVal idTipoCancha As Integer, _
                            ByVal NombretipoCancha As String)

        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("INSERT INTO TipoCancha")
            .AppendLine("   (idTipoCancha")
            .AppendLine("   ,NombreTipoCancha")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & idTipoCancha.ToString)
            .AppendLine("   ,'" & Replace(NombretipoCancha, "'", "''") & "'")
            .AppendLine(")")
        End With
        MyBase.Execute(stb.ToString)
    End Sub

    Public Sub TiposCancha_U(ByVal idTipoCancha As Integer, _
                            ByVal NombretipoCancha As String)

        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("UPDATE TipoCancha SET ")
            .AppendLine("   NombreTipoCancha = '" & Replace(NombretipoCancha, "'", "''") & "'")
            .AppendLine(" WHERE idTipoCancha = " & idTipoCancha.ToString)
        End With
        MyBase.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Deletes the type without checking Canchas; TieneCanchasAsociadas is the separate check for
    ''' courts still using it.
    ''' </summary>
    Public Sub TiposCancha_D(ByVal idTipoCancha As Integer)
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("DELETE FROM TipoCancha")
            .AppendLine(" WHERE idTipoCancha = " & idTipoCancha.ToString)
        End With
        MyBase.Execute(stb.ToString)
    End Sub

    Private Sub SelectTexto(ByVal stb As StringBuilder)

        stb.Length = 0
        With stb
            .AppendLine("SELECT TC.* ")
            .AppendLine(" FROM TipoCancha TC")

        End With
    End Sub

    ''' <summary>
    ''' Any TipoCancha column can be searched by name, bracket-quoted with ] doubled. An empty valor
    ''' matches every non-null value, and % or _ in valor act as wildcards.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = "TC.[" & Replace(columna, "]", "]]") & "]"
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE " & columna & " LIKE '%" & _
            Replace(valor, "'", "''") & "%'")
        End With
        Return MyBase.GetDataTable(stb.ToString)

    End Function

    Public Function TiposCancha_GA() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .Append("  ORDER BY TC.NombreTipoCancha")

        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    Public Function TiposCancha_G1(ByVal idTipoCancha As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE idTipoCancha = " & idTipoCancha.ToString)
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns the types whose name contains the text, in alphabetical order; an empty string
    ''' returns every type with a non-null name.
    ''' </summary>
    Public Function GetPorNombre(ByVal NombretipoCancha As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE TC.NombreTipoCancha LIKE '%" & _
                Replace(NombretipoCancha, "'", "''") & "%'")
            .AppendLine(" ORDER BY TC.NombretipoCancha")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns one row with the column maximo, which holds DBNull when the table is empty.
    ''' </summary>
    Public Function TipoCancha_GetIdMaximo() As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT MAX(idTipoCancha) AS maximo ")
            .AppendLine(" FROM TipoCancha")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Reads every matching idCancha only to count them; the result is true as soon as at least one
    ''' court uses the type.
    ''' </summary>
    Public Function TieneCanchasAsociadas(ByVal idTipoCancha As Integer) As Boolean
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT idCancha ")
            .AppendLine(" FROM Canchas")
            .AppendLine(" WHERE Canchas.idTipoCancha= " + idTipoCancha.ToString())
        End With
        Dim dt As DataTable = MyBase.GetDataTable(stb.ToString)
        Return dt.Rows.Count > 0

    End Function

End Class
