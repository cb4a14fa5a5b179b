' Builds and runs plain SQL text for the Infracciones table: insert, update, delete, a full
' listing and a filtered search over active rows. Every statement is assembled in a StringBuilder
' and handed to the inherited Execute or GetDataTable. Reads join each infraction to
' TiposInfracciones through the SelectTexto header, or a copy of it. Unlike the movement classes
' in this document, none of these writes calls Sincroniza_I.
Imports Brivitia.Datos

Public Class Infracciones
    Inherits Brivitia.SqlServer.Comunes


    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts one row using the caller's IdInfraccion as the key, so the caller must supply an
    ''' unused id.
    ''' </summary>
    Public Sub Infracciones_I(ByVal IdInfraccion As Integer, ByVal NombreInfraccion As String, ByVal idTipoInfraccion As Integer, ByVal Precio As Decimal, ByVal Activo As Boolean)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("INSERT INTO Infracciones  ")
            .AppendLine("  (IdInfraccion, ")
            .AppendLine("   NombreInfraccion,  ")
            .AppendLine("   idTipoInfraccion,  ")
            .AppendLine("   Precio,  ")
            .AppendLine("   Activo)  ")
            .AppendLine(" VALUES (")
            .AppendLine(IdInfraccion & ", ")
            ' A null name is stored as an empty string. Doubling single quotes keeps a quote
            ' inside the name from ending the literal early: it's becomes 'it''s'.
            .AppendLine("'" & If(NombreInfraccion, "").Replace("'", "''") & "', ")
            .AppendLine(idTipoInfraccion & ", ")
            ' Invariant culture always writes a period as the decimal mark, so 12.5 stays 12.5 and
            ' never becomes 12,5 under a comma locale.
            .AppendLine(Precio.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", ")
            .AppendLine(GetStringFromBoolean(Activo) & ") ")
        End With
        Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' The requested column must match an entry in ColumnasBusqueda, ignoring case, or an
    ''' ArgumentException is thrown. A null column also fails this match. The stored spelling from
    ''' the array is what goes into the SQL, not the caller's text.
    ''' </summary>
    Public Function BuscarActivos(ByVal columna As String, ByVal valor As String) As DataTable
        Dim nombreColumna As String = Array.Find(ColumnasBusqueda, Function(c) String.Equals(c, columna, StringComparison.OrdinalIgnoreCase))
        If nombreColumna Is Nothing Then
            Throw New ArgumentException("Columna de búsqueda no válida.", "columna")
        End If
        columna = "I." & nombreColumna
        ' Only NombreTipoInfraccion lives on the joined type table. For example,
        ' nombretipoinfraccion resolves to NombreTipoInfraccion, then to I.NombreTipoInfraccion,
        ' then to T.NombreTipoInfraccion.
        If columna = "I.NombreTipoInfraccion" Then
            columna = columna.Replace("I.", "T.")
        End If
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("  WHERE I.Activo = 1 AND ")
            .Append(columna)
            .Append(" LIKE '%")
            ' A null value becomes LIKE '%%', which matches every active row whose column is not
            ' NULL.
            .Append(If(valor, "").Replace("'", "''"))
            .Append("%'")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    Public Sub Infracciones_U(ByVal IdInfraccion As Integer, ByVal NombreInfraccion As String, ByVal idTipoInfraccion As Integer, ByVal Precio As Decimal, ByVal Activo As Boolean)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("UPDATE Infracciones SET ")
            .AppendLine("   NombreInfraccion = '" & If(NombreInfraccion, "").Replace("'", "''") & "', ")
            .AppendLine("   idTipoInfraccion = " & idTipoInfraccion & ", ")
            .AppendLine("   Precio = " & Precio.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", ")
            .AppendLine("   Activo = " & GetStringFromBoolean(Activo) & " ")
            .AppendLine(" WHERE IdInfraccion = " & IdInfraccion)
        End With
        Execute(stb.ToString)
    End Sub

    Public Sub Infracciones_D(ByVal IdInfraccion As Integer)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("DELETE FROM Infracciones  ")
            .AppendLine(" WHERE IdInfraccion = " & IdInfraccion)
        End With
        Execute(stb.ToString)
    End Sub

    Private Shared ReadOnly ColumnasBusqueda As String() = {"IdInfraccion", "NombreInfraccion", "IdTipoInfraccion", "NombreTipoInfraccion", "Precio", "Activo"}

    ''' <summary>
    ''' Clears the builder before writing, so anything already in it is discarded. Callers must
    ''' append their WHERE clause after this call.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        stb.Length = 0

        With stb
            .AppendLine("SELECT I.IdInfraccion")
            .AppendLine("      ,I.NombreInfraccion")
            .AppendLine("      ,I.IdTipoInfraccion")
            .AppendLine("      ,T.NombreTipoInfraccion")
            .AppendLine("      ,I.Precio")
            .AppendLine("      ,I.Activo")
            .AppendLine("  FROM Infracciones I")
            .AppendLine("  INNER JOIN TiposInfracciones T ON T.idTipoInfraccion = I.idTipoInfraccion")
        End With
    End Sub

    ''' <summary>
    ''' Uses the same SELECT as SelectTexto plus an ordering by name. The inner join drops
    ''' infractions whose type row does not exist.
    ''' </summary>
    Public Function Infracciones_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("SELECT I.IdInfraccion")
            .AppendLine("      ,I.NombreInfraccion")
            .AppendLine("      ,I.idTipoInfraccion")
            .AppendLine("      ,T.NombreTipoInfraccion")
            .AppendLine("      ,I.Precio")
            .AppendLine("      ,I.Activo")
            .AppendLine("  FROM Infracciones I")
            .AppendLine("  INNER JOIN TiposInfracciones T ON T.idTipoInfraccion = I.idTipoInfraccion")
            .AppendLine(" ORDER BY I.NombreInfraccion")
        End With
        Return GetDataTable(stb.ToString)
    End Function


End Class
