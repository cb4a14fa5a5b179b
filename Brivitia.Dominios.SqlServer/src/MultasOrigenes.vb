''' <summary>
''' Builds SQL text for inserting, updating, deleting and reading rows of the MultasOrigenes table,
''' then runs it through the inherited Execute or GetDataTable. Values are placed inline as quoted
''' literals after Esc doubles their single quotes. After each write, the same SQL text is passed to
''' Sincroniza_I with the table name. Both reads start from one shared SELECT prefix.
''' </summary>
Public Class MultasOrigenes
    Inherits Comunes
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubling quotes turns O'Neil into O''Neil inside the literal. Nothing stays Nothing, which
    ''' AppendFormat renders as empty, so the column receives '' rather than NULL.
    ''' </summary>
    Private Shared Function Esc(ByVal valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

    Public Sub MultasOrigenes_I(ByVal IdOrigen As String, ByVal DescripcionOrigen As String)

        Dim Comando As New System.Text.StringBuilder("")
        With Comando
            .Append("INSERT INTO MultasOrigenes (")

            .Append("           IdOrigen")
            .Append("           ,DescripcionOrigen")

            .Append(")     VALUES(")

            .AppendFormat("           '{0}'", Esc(IdOrigen))
            .AppendFormat("           ,'{0}'", Esc(DescripcionOrigen))

            .Append(")")
        End With
        ' Execute runs before Sincroniza_I, so if Execute throws, the statement is never passed
        ' on.
        Execute(Comando.ToString)
        Sincroniza_I(Comando.ToString, "MultasOrigenes")
    End Sub

    Public Sub MultasOrigenes_U(ByVal IdOrigen As String, ByVal DescripcionOrigen As String)

        Dim Comando As New System.Text.StringBuilder("")
        With Comando
            .Append("UPDATE MultasOrigenes SET ")

            ' Only the description changes; IdOrigen is the key, and an unmatched id updates no
            ' rows.
            .AppendFormat("      DescripcionOrigen = '{0}'", Esc(DescripcionOrigen))

            .Append(" WHERE ")
            .AppendFormat("      IdOrigen = '{0}'", Esc(IdOrigen))
        End With
        Execute(Comando.ToString)
        Sincroniza_I(Comando.ToString, "MultasOrigenes")
    End Sub

    Public Sub MultasOrigenes_D(ByVal IdOrigen As String)

        Dim Comando As New System.Text.StringBuilder("")

        With Comando
            .Append("DELETE FROM MultasOrigenes WHERE ")
            .AppendFormat("      IdOrigen = '{0}'", Esc(IdOrigen))
        End With
        Execute(Comando.ToString)
        Sincroniza_I(Comando.ToString, "MultasOrigenes")
    End Sub

    ''' <summary>
    ''' Writes no WHERE clause; the trailing spaces after the table name let callers append a filter
    ''' directly.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .Append("SELECT ")
            .Append("           IdOrigen")
            .Append("           ,DescripcionOrigen")
            .Append("  FROM MultasOrigenes  ")
        End With
    End Sub

    Public Function MultasOrigenes_GA() As System.Data.DataTable
        Dim Comando As New System.Text.StringBuilder("")
        SelectTexto(Comando)
        Return GetDataTable(Comando.ToString)
    End Function

    Public Function MultasOrigenes_G1(ByVal IdOrigen As String) As System.Data.DataTable
        Dim Comando As New System.Text.StringBuilder("")
        With Comando
            SelectTexto(Comando)
            .AppendFormat("  WHERE IdOrigen = '{0}'", Esc(IdOrigen))
        End With
        Return GetDataTable(Comando.ToString)
    End Function
End Class
