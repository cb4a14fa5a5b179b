' Builds SQL text for adding, changing, removing and reading rows of the TiposNotificaciones
' table, and runs it through the Execute and GetDataTable methods inherited from Comunes. Both
' string columns, NombreTipoNotificacion and Tipo, have their quotes escaped by EscaparTexto
' before they are placed in a literal. Every read starts from SelectTexto's three-column SELECT on
' alias TN, then adds a filter or ordering. Buscar lets the caller choose the column, which goes
' through CitarColumna before it is added.
Imports Brivitia.Datos
Imports Brivitia.SqlServer

Public Class TiposNotificaciones
    Inherits Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' A quote in the input is doubled, e.g. "a'b" becomes "a''b", so the literal is not closed
    ''' early. A Nothing input gives an empty literal once formatted.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Brackets the caller's column name; a "]" inside it is doubled so the bracket cannot end
    ''' early.
    ''' </summary>
    Private Shared Function CitarColumna(ByVal columna As String) As String
        If columna Is Nothing Then columna = String.Empty
        Return "[" & columna.Replace("]", "]]") & "]"
    End Function

    Public Sub TiposNotificaciones_I(ByVal idTipoNotificacion As Integer, ByVal nombreTipoNotificacion As String, ByVal Tipo As String)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            ' The fragments are joined with no separator, so each one's leading spaces are what
            ' keep keywords apart in the final text.
            .Append(" INSERT INTO TiposNotificaciones")
            .Append("           (IdTipoNotificacion")
            .Append("           ,NombreTipoNotificacion")
            .Append("           ,Tipo)")
            .Append("     VALUES")
            .AppendFormat("           ({0}", idTipoNotificacion)
            .AppendFormat("           ,'{0}'", EscaparTexto(nombreTipoNotificacion))
            .AppendFormat("           ,'{0}')", EscaparTexto(Tipo))
        End With

        Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Rewrites both text columns together, so a caller that changes only one must still pass the
    ''' current value of the other.
    ''' </summary>
    Public Sub TiposNotificaciones_U(ByVal idTipoNotificacion As Integer, ByVal nombreTipoNotificacion As String, ByVal Tipo As String)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("UPDATE TiposNotificaciones")
            .AppendFormat("   SET NombreTipoNotificacion = '{0}'", EscaparTexto(nombreTipoNotificacion))
            .AppendFormat("    ,Tipo = '{0}'", EscaparTexto(Tipo))
            ' If no row has this id, the UPDATE matches nothing and changes nothing.
            .AppendFormat(" WHERE IdTipoNotificacion = {0}", idTipoNotificacion)
        End With

        Execute(stb.ToString)
    End Sub

    Public Sub TiposNotificaciones_D(ByVal idTipoNotificacion As Integer)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("DELETE FROM TiposNotificaciones")
            .AppendFormat(" WHERE IdTipoNotificacion = {0}", idTipoNotificacion)
        End With

        Execute(stb.ToString)
    End Sub

    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)

        With stb
            .Append("SELECT TN.IdTipoNotificacion")
            .Append("      ,TN.NombreTipoNotificacion")
            .Append("      ,TN.Tipo")
            .Append("  FROM TiposNotificaciones TN")
        End With

    End Sub

    Public Function TiposNotificaciones_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  ORDER BY TN.NombreTipoNotificacion")
        End With

        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' The match is exact and not a LIKE, and Nothing becomes '' here, so only rows whose Tipo is
    ''' empty text are returned.
    ''' </summary>
    Public Function TiposNotificaciones_GxTipo(ByVal Tipo As String) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE TN.Tipo = '{0}'", EscaparTexto(Tipo))
            .Append("  ORDER BY TN.NombreTipoNotificacion")
        End With

        Return GetDataTable(stb.ToString)
    End Function

    Public Function TiposNotificaciones_G1(ByVal idTipoNotificacion As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE TN.IdTipoNotificacion = {0}", idTipoNotificacion)
        End With

        Return GetDataTable(stb.ToString)
    End Function

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' The chosen column becomes e.g. "TN.[Tipo]" and is used with a pattern that has % on both
        ' sides, so it finds values that contain valor anywhere.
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
