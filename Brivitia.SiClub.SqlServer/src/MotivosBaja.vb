' Maintains the MotivosBaja table, whose rows hold an IdMotivoBaja and a NombreMotivoBaja. Each
' method builds SQL text in a StringBuilder and runs it through the inherited Execute or
' GetDataTable. Names are escaped with EscaparTexto before being quoted, and ids are written as
' plain numbers. The readers share SelectTexto, so GetAll, GetUno, GetPorNombre and Buscar all
' return the same columns under the TA alias.
Imports Brivitia.Datos
Imports System.Text
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones

Public Class MotivosBaja
    Inherits Brivitia.SqlServer.Comunes


    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a name such as it's is sent as it''s inside the literal.
    ''' Nothing is passed on unchanged.
    ''' </summary>
    Private Function EscaparTexto(valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

#Region " Insert "

    ''' <summary>
    ''' The caller supplies the id and it is written as given; nothing here checks whether it is
    ''' already in use.
    ''' </summary>
    Public Sub MotivosBaja_I(idMotivoBaja As Integer, nombreMotivoBaja As String)

        Dim sql As New StringBuilder

        With sql
            .AppendLine("INSERT INTO MotivosBaja")
            .AppendLine("   (IdMotivoBaja")
            .AppendLine("   ,NombreMotivoBaja")
            .AppendLine(" ) VALUES ( ")
            .AppendFormatLine("     {0} ", idMotivoBaja)
            .AppendFormatLine("   ,'{0}'", EscaparTexto(nombreMotivoBaja))
            .AppendLine(")")
        End With
        Me.Execute(sql)

    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' Only the name changes, since the id is the key. An id with no row updates nothing.
    ''' </summary>
    Public Sub MotivosBaja_U(idMotivoBaja As Integer, nombreMotivoBaja As String)

        Dim sql As New StringBuilder

        With sql
            .AppendLine("UPDATE MotivosBaja SET ")
            .AppendFormatLine("   NombreMotivoBaja = '{0}'", EscaparTexto(nombreMotivoBaja))
            .AppendFormatLine(" WHERE IdMotivoBaja =  {0} ", idMotivoBaja)
        End With
        Me.Execute(sql)

    End Sub

#End Region

#Region " Delete "

    Public Sub MotivosBaja_D(idMotivoBaja As Integer)

        Dim sql As New StringBuilder

        With sql
            .AppendLine("DELETE FROM MotivosBaja")
            .AppendLine(" WHERE IdMotivoBaja = " & idMotivoBaja.ToString)
        End With

        Me.Execute(sql)
    End Sub

#End Region

#Region " Select "

    ''' <summary>
    ''' Callers append WHERE or ORDER BY after this text, so it must end at the FROM clause.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)
        With stb
            .AppendLine("SELECT TA.*")
            .AppendLine(" FROM MotivosBaja TA")
        End With
    End Sub

#Region " GetAll "

    Public Function MotivosBaja_GA() As DataTable
        Dim sql As New StringBuilder
        SelectTexto(sql)
        With sql
            .Append("  ORDER BY TA.NombreMotivoBaja")
        End With

        Return Me.GetDataTable(sql)
    End Function

#End Region

#Region "GetUno"

    Public Function MotivosBaja_G1(idMotivoBaja As Integer) As DataTable

        Dim sql As New StringBuilder

        SelectTexto(sql)

        With sql
            ' An unknown id returns an empty table.
            .AppendFormatLine(" WHERE TA.IdMotivoBaja = {0}", idMotivoBaja)
        End With

        Return Me.GetDataTable(sql)

    End Function

#End Region

#Region "GetPorNombre"

    ''' <summary>
    ''' Matches names containing the text anywhere, for example ab finds cab and abc. An empty text
    ''' gives '%%', which returns every row. Only quotes are escaped, so % or _ in the input still
    ''' act as LIKE wildcards.
    ''' </summary>
    Public Function GetPorNombre(nombreMotivoBaja As String) As DataTable
        Dim sql As New StringBuilder

        SelectTexto(sql)

        With sql
            .AppendFormatLine(" WHERE TA.NombreMotivoBaja LIKE '%{0}%'", EscaparTexto(nombreMotivoBaja))
            .AppendLine(" ORDER BY TA.NombreMotivoBaja")
        End With

        Return Me.GetDataTable(sql)
    End Function

#End Region

  ''' <summary>
  ''' Gives the base Buscar the shared SELECT as a delegate and TA as the alias. No column map is
  ''' passed, because SelectTexto adds no joined columns.
  ''' </summary>
  Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
    Return MyBase.Buscar(columna, valor, AddressOf SelectTexto, "TA")
  End Function

#Region " Maximos "

    Public Function MotivosBaja_GetCodigoMaximo() As Integer
        Return GetCodigoMaximo("IdMotivoBaja", "MotivosBaja").ToInteger()
    End Function

#End Region


#End Region

End Class
