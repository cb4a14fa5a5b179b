' Builds SQL text for the Novedades table and runs it through the helpers inherited from Comunes.
' It covers insert, update and delete by IdNovedad, a full listing, a single fetch, a free-text
' search and the maximum id. Each statement is assembled by string concatenation: text values pass
' through EscaparTexto and dates through the inherited ObtenerFecha before being wrapped in
' quotes. The readers share SelectTexto, which resets the builder and writes the common SELECT
' with its lookup joins, so each caller appends only its WHERE or ORDER BY.
Imports Brivitia.Datos
Imports System.Text

Public Class Novedades
    Inherits Brivitia.SqlServer.Comunes

    ''' <summary>
    ''' The DataAccess instance is handed unchanged to the Comunes base constructor.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, and turns
    ''' Nothing into an empty string; for example it's becomes it''s.
    ''' </summary>
    Private Shared Function EscaparTexto(valor As String) As String
        Return If(valor, String.Empty).Replace("'", "''")
    End Function

#Region "Insert"
    ''' <summary>
    ''' The caller supplies IdNovedad; nothing here generates it. Text parameters that are Nothing
    ''' are stored as empty strings, not NULL, because EscaparTexto maps Nothing to an empty string.
    ''' </summary>
    Public Sub Novedades_I(idNovedad As Int32, fechaNovedad As Date, idAreaComun As String, idPorteria As String, observacion As String, fechaAlta As Date,
                           usuario As String, idEstadoNovedad As String, fechaEstado As Date, usuarioAsignado As String, comentario As String)
        Dim sql As New StringBuilder("")

        With sql
            .Length = 0
            .AppendLine("INSERT INTO Novedades")
            .AppendLine("   (IdNovedad")
            .AppendLine("   ,FechaNovedad")
            .AppendLine("   ,idAreaComun")
            .AppendLine("   ,IdPorteria")
            .AppendLine("   ,observacion")
            .AppendLine("   ,FechaAlta")
            .AppendLine("   ,Usuario")
            .AppendLine("   ,IdEstadoNovedad")
            .AppendLine("   ,FechaEstado")
            .AppendLine("   ,UsuarioAsignado")
            .AppendLine("   ,Comentario")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & idNovedad.ToString)
            .AppendLine("   ,'" & ObtenerFecha(fechaNovedad, True) & "'")
            .AppendLine("   ,'" & EscaparTexto(idAreaComun) & "'")
            .AppendLine("   ,'" & EscaparTexto(idPorteria) & "'")
            .AppendLine("   ,'" & EscaparTexto(observacion) & "'")
            .AppendLine("   ,'" & ObtenerFecha(fechaAlta, True) & "'")
            .AppendLine("   ,'" & EscaparTexto(usuario) & "'")
            .AppendLine("   ,'" & EscaparTexto(idEstadoNovedad) & "'")
            .AppendLine("   ,'" & ObtenerFecha(fechaEstado, True) & "'")
            ' Nothing and an empty string both yield SQL NULL; any other value is quoted, so an
            ' all-blank name is still stored as text.
            If Not String.IsNullOrEmpty(usuarioAsignado) Then
                .AppendLine("   ,'" & EscaparTexto(usuarioAsignado) & "'")
            Else
                .AppendLine("   ,NULL")
            End If
            .AppendLine("   ,'" & EscaparTexto(comentario) & "'")
            .AppendLine(")")
        End With

        Execute(sql.ToString)

    End Sub
#End Region

#Region "Update"
    ''' <summary>
    ''' Rewrites each editable column of the row whose IdNovedad matches, leaving FechaNovedad,
    ''' FechaAlta and Usuario as inserted. When no row matches, the statement affects nothing. The
    ''' same empty-to-NULL rule for usuarioAsignado as in Novedades_I applies.
    ''' </summary>
    Public Sub Novedades_U(idNovedad As Int32, idAreaComun As String, idPorteria As String, observacion As String, idEstadoNovedad As String,
                            fechaEstado As Date, usuarioAsignado As String, comentario As String)

        Dim sql As New StringBuilder("")

        With sql
            .Length = 0
            .AppendLine("UPDATE Novedades SET ")
            .AppendLine("   Observacion = '" & EscaparTexto(observacion) & "'")
            .AppendLine("   ,idAreaComun = '" & EscaparTexto(idAreaComun) & "'")
            .AppendLine("   ,IdPorteria = '" & EscaparTexto(idPorteria) & "'")
            .AppendLine("   ,IdEstadoNovedad = '" & EscaparTexto(idEstadoNovedad) & "'")
            .AppendLine("   ,FechaEstado = '" & ObtenerFecha(fechaEstado, True) & "'")
            If Not String.IsNullOrEmpty(usuarioAsignado) Then
                .AppendLine("   ,UsuarioAsignado = '" & EscaparTexto(usuarioAsignado) & "'")
            Else
                .AppendLine("   ,UsuarioAsignado = NULL")
            End If
            .AppendLine("   ,Comentario = '" & EscaparTexto(comentario) & "'")
            .AppendLine(" WHERE IdNovedad = " & idNovedad.ToString)
        End With

        Execute(sql.ToString)

    End Sub
#End Region

#Region "Delete"
    Public Sub Novedades_D(idNovedad As Int32)
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("DELETE FROM Novedades")
            .AppendLine(" WHERE IdNovedad = " & idNovedad.ToString)
        End With

        Execute(sql.ToString)
    End Sub
#End Region

    ''' <summary>
    ''' Clears the builder first, so any earlier content is discarded, then writes the shared column
    ''' list. The LEFT JOINs keep a row whose area, gate or state id has no match and return NULL
    ''' for that name. The aliases N, AC, P and E are the ones Buscar maps column names onto.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT N.IdNovedad")
            .AppendLine("      ,N.FechaNovedad")
            .AppendLine("      ,N.idAreaComun")
            .AppendLine("      ,AC.NombreAreaComun")
            .AppendLine("      ,N.IdPorteria")
            .AppendLine("      ,P.NombrePorteria")
            .AppendLine("      ,N.FechaAlta")
            .AppendLine("      ,N.Usuario")
            .AppendLine("      ,N.Observacion")
            .AppendLine("      ,N.IdEstadoNovedad")
            .AppendLine("      ,E.NombreEstadoNovedad")
            .AppendLine("      ,N.FechaEstado")
            .AppendLine("      ,N.UsuarioAsignado")
            .AppendLine("      ,N.Comentario")
            .AppendLine(" FROM Novedades N")
            .AppendLine(" LEFT JOIN AreasComunes AC ON AC.idAreaComun = N.idAreaComun ")
            .AppendLine(" LEFT JOIN Porterias P ON P.IdPorteria = N.IdPorteria ")
            .AppendLine(" LEFT JOIN NovedadesEstados E ON E.IdEstadoNovedad = N.IdEstadoNovedad ")
        End With
    End Sub
#Region "Select"
    ''' <summary>
    ''' The ORDER BY follows the final line break written by SelectTexto and puts the newest
    ''' FechaNovedad first.
    ''' </summary>
    Public Function Novedades_GA() As DataTable

        Dim sql As New StringBuilder("")

        With sql
            SelectTexto(sql)
            .Append("  ORDER BY N.FechaNovedad DESC")
        End With

        Return GetDataTable(sql.ToString)

    End Function

    Public Function Novedades_G1(ByVal idNovedad As Int32) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendLine(" WHERE IdNovedad = " & idNovedad.ToString)
        End With

        Return GetDataTable(sql.ToString)

    End Function
    ''' <summary>
    ''' Strips every character that is not a letter, digit or underscore from columna, prefixes the
    ''' Novedades alias, then swaps the prefix for the joined table when the name is one of the
    ''' three looked-up names. For example "Nombre Porteria" becomes NombrePorteria, then
    ''' N.NombrePorteria, then P.NombrePorteria. The search is a contains match on the quote-doubled
    ''' valor, and the result is not ordered.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable
        columna = New String(If(columna, "").Where(Function(c) Char.IsLetterOrDigit(c) OrElse c = "_"c).ToArray())
        columna = "N." & columna
        If columna = "N.NombreAreaComun" Then
            columna = columna.Replace("N.", "AC.")
        End If
        If columna = "N.NombrePorteria" Then
            columna = columna.Replace("N.", "P.")
        End If
        If columna = "N.NombreEstadoNovedad" Then
            columna = columna.Replace("N.", "E.")
        End If
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(EscaparTexto(valor))
            .Append("%'")
        End With

        Return GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Returns a one-row table with column maximo; when Novedades is empty MAX yields NULL, so the
    ''' cell holds DBNull rather than zero.
    ''' </summary>
    Public Function Novedades_GetIdMaximo() As DataTable

        Dim sql As New StringBuilder("")

        With sql
            .Length = 0
            .AppendLine("SELECT MAX(IdNovedad) AS maximo ")
            .AppendLine(" FROM Novedades")
        End With

        Return GetDataTable(sql.ToString)

    End Function

#End Region

End Class
