' Builds SQL statements for adding, changing, removing and reading rows of the Rubros table, and
' hands the text to the inherited Execute or GetDataTable. Text values pass through EscaparTexto
' and column names through CitarColumna before going into the statement, while integers are
' written in as numbers. The read queries share the SELECT and FROM text from SelectTexto, and
' each one appends its own WHERE or ORDER BY. The DataAccess given to the constructor goes to the
' base class.
Imports Brivitia.Datos
Imports Brivitia.SqlServer

Public Class Rubros
    Inherits Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside one SQL string literal, e.g. "O'Brien"
    ''' becomes "O''Brien". Nothing stays Nothing, and AppendFormat then writes it as empty text,
    ''' giving ''.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps the name in square brackets and doubles any "]" inside it, e.g. "a]b" gives "[a]]b]".
    ''' Nothing is treated as empty, giving "[]".
    ''' </summary>
    Private Shared Function CitarColumna(ByVal columna As String) As String
        If columna Is Nothing Then columna = String.Empty
        Return "[" & columna.Replace("]", "]]") & "]"
    End Function

    Public Sub Rubros_I(ByVal idRubro As Integer, ByVal nombreRubro As String)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append(" INSERT INTO Rubros")
            .Append("           (IdRubro")
            .Append("           ,NombreRubro)")
            .Append("     VALUES")
            .AppendFormat("           ({0}", idRubro)
            .AppendFormat("           ,'{0}')", EscaparTexto(nombreRubro))
        End With

        Execute(stb.ToString)
    End Sub

    Public Sub Rubros_U(ByVal idRubro As Integer, ByVal nombreRubro As String)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("UPDATE Rubros")
            .AppendFormat("   SET NombreRubro = '{0}'", EscaparTexto(nombreRubro))
            .AppendFormat(" WHERE IdRubro = {0}", idRubro)
        End With

        Execute(stb.ToString)
    End Sub

    Public Sub Rubros_D(ByVal idRubro As Integer)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("DELETE FROM Rubros")
            .AppendFormat(" WHERE IdRubro = {0}", idRubro)
        End With

        Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Writes only the SELECT and FROM parts with alias TN, so callers must append a clause that
    ''' starts with a space.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)

        With stb
            .Append("SELECT TN.IdRubro")
            .Append("      ,TN.NombreRubro")
            .Append("  FROM Rubros TN")
        End With

    End Sub

    Public Function Rubros_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  ORDER BY TN.NombreRubro")
        End With

        Return GetDataTable(stb.ToString)
    End Function

    Public Function Rubros_GTodos() As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            ' Same rows as Rubros_GA, plus four extra columns that hold empty text.
            .Append("SELECT '' as IdMunicipio, '' as Periodo, TN.IdRubro")
            .Append("      ,TN.NombreRubro")
            .AppendLine(" , '' as CantidadBoletas, '' as Coparticipacion")
            .Append("  FROM Rubros TN")
            .Append("  ORDER BY TN.NombreRubro")
        End With

        Return GetDataTable(stb.ToString)
    End Function

    Public Function Rubros_G1(ByVal idRubro As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE TN.IdRubro = {0}", idRubro)
        End With

        Return GetDataTable(stb.ToString)
    End Function

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' With valor Nothing the pattern becomes '%%', which matches every non-null value in the
        ' column.
        columna = "TN." & CitarColumna(columna)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(EscaparTexto(valor))
            .Append("%'")
        End With

        Return GetDataTable(stb.ToString)
    End Function

End Class
