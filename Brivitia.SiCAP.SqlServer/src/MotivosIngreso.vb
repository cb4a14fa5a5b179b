' Builds SQL text for the MotivosIngreso table and hands it to members inherited from Comunes. The
' _I, _U and _D methods pass their statement to Execute. The read methods start from the column
' list that SelectTexto writes and return a DataTable from GetDataTable. Text values are embedded
' as literals with single quotes doubled, so O'Neil becomes 'O''Neil'. The caller chooses
' identifiers, and MotivosIngreso_GetIdMaximo reports the highest one in use.
Imports Brivitia.Datos
Imports System.Text

Public Class MotivosIngreso
    Inherits Brivitia.SqlServer.Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub

    ''' <summary>
    ''' idMotivoIngreso is written exactly as given, so the caller must pick a value not yet in the
    ''' table, for example one above the maximo from MotivosIngreso_GetIdMaximo.
    ''' </summary>
    Public Sub MotivosIngreso_I(ByVal idMotivoIngreso As Integer, ByVal nombreMotivoIngreso As String, ByVal solicitaEmpleado As Boolean)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("INSERT INTO MotivosIngreso")
            .AppendLine("   (IdMotivoIngreso")
            .AppendLine("   ,NombreMotivoIngreso")
            .AppendLine("   ,SolicitaEmpleado")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & idMotivoIngreso.ToString)
            .AppendLine("   ,'" & Replace(nombreMotivoIngreso, "'", "''") & "'")
            ' GetStringFromBoolean renders the flag, which is placed without quotes. AppendFormat
            ' adds no line break, so the closing parenthesis on the next line follows it directly.
            .AppendFormat("  ,{0}", GetStringFromBoolean(solicitaEmpleado))
            .AppendLine(")")
        End With

        Execute(sql.ToString)

    End Sub

    Public Sub MotivosIngreso_U(ByVal idMotivoIngreso As Integer, ByVal nombreMotivoIngreso As String, ByVal solicitaEmpleado As Boolean)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("UPDATE MotivosIngreso SET ")
            .AppendLine("   NombreMotivoIngreso = '" & Replace(nombreMotivoIngreso, "'", "''") & "'")
            ' AppendFormat leaves no line break here, so the WHERE clause below continues on the
            ' same line after its leading space.
            .AppendFormat("   ,SolicitaEmpleado = '{0}'", GetStringFromBoolean(solicitaEmpleado))
            .AppendLine(" WHERE IdMotivoIngreso = " & idMotivoIngreso.ToString)
        End With

        Execute(sql.ToString)

    End Sub

    Public Sub MotivosIngreso_D(ByVal idMotivoIngreso As Integer)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("DELETE FROM MotivosIngreso")
            .AppendLine(" WHERE IdMotivoIngreso = " & idMotivoIngreso.ToString)
        End With

        Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Clears the builder first, so every reader starts from the bare SELECT and only appends its
    ''' own WHERE or ORDER BY. Appended clauses that qualify columns must use the alias MV.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT MV.IdMotivoIngreso")
            .AppendLine("      ,MV.NombreMotivoIngreso")
            .AppendLine("      ,MV.SolicitaEmpleado")
            .AppendLine(" FROM MotivosIngreso MV")
        End With
    End Sub

    Public Function MotivosIngreso_GA() As DataTable

        Dim sql As New System.Text.StringBuilder
        SelectTexto(sql)
        sql.Append("  ORDER BY MV.NombreMotivoIngreso")

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' The unqualified column resolves because MotivosIngreso is the only table in the FROM clause.
    ''' An unknown id returns an empty table rather than raising an error.
    ''' </summary>
    Public Function MotivosIngreso_G1(ByVal idMotivoIngreso As Integer) As DataTable

        Dim sql As New System.Text.StringBuilder
        SelectTexto(sql)
        sql.AppendLine(" WHERE IdMotivoIngreso = " & idMotivoIngreso.ToString)

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' This is a substring match: the input is wrapped in % on both sides. Any % or _ typed by the
    ''' user acts as a wildcard, and an empty input becomes '%%', which matches every non-null name.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreMotivoIngreso As String) As DataTable

        Dim sql As New System.Text.StringBuilder
        SelectTexto(sql)
        sql.AppendLine(" WHERE MV.NombreMotivoIngreso LIKE '%" & Replace(nombreMotivoIngreso, "'", "''") & "%'")
        sql.AppendLine(" ORDER BY MV.NombreMotivoIngreso")

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' The column name is bracket-quoted with any ] doubled, so Nombre]X becomes MV.[Nombre]]X].
    ''' The value is matched as a substring, as in GetPorNombre, but the rows are not ordered.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        columna = "MV.[" & columna.Replace("]", "]]") & "]"

        Dim sql As New System.Text.StringBuilder
        SelectTexto(sql)
        sql.AppendLine(" WHERE ")
        sql.Append(columna)
        sql.Append(" LIKE '%")
        sql.Append(Replace(valor, "'", "''"))
        sql.Append("%'")

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' MAX over an empty table still yields one row, with maximo NULL, so callers reading the value
    ''' must handle DBNull.
    ''' </summary>
    Public Function MotivosIngreso_GetIdMaximo() As DataTable

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("SELECT MAX(IdMotivoIngreso) AS maximo ")
            .AppendLine(" FROM MotivosIngreso")
        End With

        Return GetDataTable(sql.ToString)

    End Function

End Class
