' Reads and writes the rows that link a company document to persons, each person named by a
' document type and number, by building SQL text and passing it to the inherited Execute and
' GetDataTable. Inserts and deletes touch the link table alone. The three queries all start from
' SelectTexto, which joins each link to its document, its person and that person's supplier, and
' then add their own WHERE and the same ORDER BY on person type and number. The id list of the
' filtered query first goes through ListaIdentificadores, so only parsed numbers enter its IN
' clause.
Imports Brivitia.Datos
Imports Brivitia.Entidades.Extensiones

Public Class DocumentosEmpresasPersonas
    Inherits Brivitia.SqlServer.Comunes

    ''' <summary>
    ''' Passes da to the base class, whose Execute and GetDataTable run the statements built here.
    ''' </summary>
    Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Adds one link row. The type goes in as a SQL string literal, so each single quote is
    ''' doubled, turning O'A into 'O''A'; both numbers go in as bare digits.
    ''' </summary>
    Public Sub DocumentosEmpresasPersonas_I(IdDocumentoEmpresa As Int64, TipoDocPersona As String, NroDocPersona As Int64)
        Dim sql As New System.Text.StringBuilder("")

        sql.Length = 0

        With sql
            .AppendLine("INSERT INTO DocumentosEmpresasPersonas")
            .AppendLine("   (IdDocumentoEmpresa")
            .AppendLine("   ,TipoDocPersona")
            .AppendLine("   ,NroDocPersona")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & IdDocumentoEmpresa)
            .AppendLine("   ,'" & Replace(TipoDocPersona, "'", "''") & "'")
            .AppendLine("   ," & NroDocPersona.ToString)
            .AppendLine(")")
        End With

        Execute(sql.ToString)
    End Sub

    ''' <summary>
    ''' Removes every person linked to the document in one statement; an id with no links deletes
    ''' nothing.
    ''' </summary>
    Public Sub DocumentosEmpresasPersonas_D(IdDocumentoEmpresa As Int64)
        Dim sql As New System.Text.StringBuilder("")

        sql.Length = 0

        With sql
            .AppendLine("DELETE DocumentosEmpresasPersonas")
            .AppendLine("  WHERE IdDocumentoEmpresa = " & IdDocumentoEmpresa.ToString)
        End With

        Execute(sql.ToString)
    End Sub

    ''' <summary>
    ''' Writes only the SELECT and FROM part, ending in a line break, so callers must append any
    ''' WHERE before the ORDER BY. The inner join drops links whose document row is missing, while
    ''' the left joins keep links with no person or no supplier and give null columns for them. The
    ''' DE alias is also used by the EXISTS test in GetPorDocumentoEmpresaPersonas.
    ''' </summary>
    Private Sub SelectTexto(stb As Text.StringBuilder)
        With stb
            .AppendLine("SELECT DEP.IdDocumentoEmpresa")
            .AppendLine("      ,DEP.TipoDocPersona")
            .AppendLine("      ,DEP.NroDocPersona")
            .AppendLine("      ,P.NombrePersona")
            .AppendLine("      ,P.Direccion")
            .AppendLine("      ,P.IdLocalidad")
            .AppendLine("      ,P.Telefono")
            .AppendLine("      ,P.Celular")
            .AppendLine("      ,P.CorreoElectronico")
            .AppendLine("      ,P.FechaNacimiento")
            .AppendLine("      ,P.FechaAlta")
            .AppendLine("      ,P.Observacion")
            .AppendLine("      ,P.Foto")
            .AppendLine("      ,P.Activo")
            .AppendLine("      ,P.idTipoAcceso")
            .AppendLine("      ,P.TipoDocProveedor")
            .AppendLine("      ,P.NroDocProveedor")
            .AppendLine("      ,P.IdAreaComun")
            .AppendLine("      ,P.FechaVtoInduccSeguridad")
            .AppendLine("      ,PR.IdProveedor")
            .AppendLine("  FROM DocumentosEmpresasPersonas DEP ")
            .AppendLine(" INNER JOIN DocumentosEmpresas DE ON DE.IdDocumentoEmpresa = DEP.IdDocumentoEmpresa")
            .AppendLine("  LEFT JOIN Personas P ON P.TipoDocPersona = DEP.TipoDocPersona AND P.NroDocPersona = DEP.NrodocPersona ")
            .AppendLine("  LEFT JOIN Proveedores PR ON PR.TipoDocProveedor = P.TipoDocProveedor AND PR.NroDocProveedor = P.NroDocProveedor")
        End With
    End Sub

    ''' <summary>
    ''' Lists every link that has a matching document, with no filter.
    ''' </summary>
    Public Function DocumentosEmpresasPersonas_GA() As DataTable
        Dim sql As New Text.StringBuilder("")
        SelectTexto(sql)
        sql.Append("  ORDER BY DEP.TipoDocPersona, DEP.NroDocPersona ")

        Return MyBase.GetDataTable(sql.ToString)
    End Function

    Public Function GetPersonasPorDocumentoEmpresa(IdDocumentoEmpresa As Int64) As DataTable
        Dim sql As New Text.StringBuilder("")
        SelectTexto(sql)
        ' The id is formatted straight into the text, and this WHERE has to come before the ORDER
        ' BY appended next.
        sql.AppendFormat(" WHERE DEP.IdDocumentoEmpresa = {0}", IdDocumentoEmpresa)
        sql.Append("  ORDER BY DEP.TipoDocPersona, DEP.NroDocPersona ")

        Return MyBase.GetDataTable(sql.ToString)
    End Function

    Public Function GetPorDocumentoEmpresaPersonas(documentos As String, tipoDocPersona As String, nroDocPersona As Int64, soloVencidos As Boolean, fechaVencimiento as Date?) as datatable
        ' With no date given, the expiry check uses today.
        if fechaVencimiento is nothing then fechaVencimiento = Today

        Dim sql As New System.Text.StringBuilder()

        With sql
            SelectTexto(sql)

            .AppendFormatLine(" WHERE DEP.IdDocumentoEmpresa in ({0})", ListaIdentificadores(documentos))

            ' A blank type, or a number of zero or less, leaves that filter off, so the two
            ' filters work alone or together.
            if not string.isnullorwhitespace(tipoDocPersona)
                .AppendFormatLine("   AND DEP.TipoDocPersona = '{0}'", Replace(tipoDocPersona, "'", "''"))
            End If
            if nroDocPersona > 0
                .AppendFormatLine("   AND DEP.NroDocPersona = {0}", nroDocPersona)
            End If

            ' Keeps a person only when no document of the same control type as DE, linked to that
            ' same person, covers the date, that is FechaDesde <= date <= FechaHasta. The left
            ' join to the covering documents plus DEP1.TipoDocPersona IS NULL finds that absence.
            ' For example, a person whose only document of that type ends on the 10th is kept for
            ' a check date of the 11th and dropped for the 10th.
            if soloVencidos
                .AppendFormatLine("   AND EXISTS (SELECT 1 FROM DocumentosEmpresasPersonas DEP2")
                .AppendFormatLine("                       LEFT JOIN (SELECT DE1.*, DEP1.TipoDocPersona, DEP1.NroDocPersona")
                .AppendFormatLine("                                    FROM DocumentosEmpresas DE1")
                .AppendFormatLine("                                   INNER JOIN DocumentosEmpresasPersonas DEP1 ON DEP1.IdDocumentoEmpresa = DE1.IdDocumentoEmpresa")
                ' Both {0} places receive the same date text from ObtenerFecha, written inside
                ' quotes as a literal.
                .AppendFormatLine("                                   WHERE DE1.FechaDesde <= '{0}' AND DE1.FechaHasta >= '{0}') AS DEP1", Me.ObtenerFecha(fechaVencimiento.Value, False, False))
                .AppendFormatLine("                              ON DEP1.IdTipoDocumentoControl = DE.IdTipoDocumentoControl AND DEP1.TipoDocPersona = DEP2.TipoDocPersona AND DEP1.NroDocPersona = DEP2.NroDocPersona")
                .AppendFormatLine("            WHERE DEP2.IdDocumentoEmpresa = DEP.IdDocumentoEmpresa")
                .AppendFormatLine("                 AND DEP2.TipoDocPersona = DEP.TipoDocPersona")
                .AppendFormatLine("                 AND DEP2.NroDocPersona = DEP.NroDocPersona")
                .AppendFormatLine("                 AND DEP1.TipoDocPersona IS NULL)")
            End If

            .Append("  ORDER BY DEP.TipoDocPersona, DEP.NroDocPersona ")
        End With

        Return MyBase.GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Rebuilds the comma list so only parsed Int64 values reach the SQL text. For example, "
    ''' 12, -3 ,7" gives "12,-3,7". Trim is needed because AllowLeadingSign admits no spaces. The
    ''' document screens send each id quoted ("'12','15'"), so the quotes around an id are dropped
    ''' too. An empty part, as in "1,,2", or a non-number throws FormatException, and a value
    ''' outside Int64 throws OverflowException. Duplicates are kept.
    ''' </summary>
    Private Shared Function ListaIdentificadores(valores As String) As String
        If String.IsNullOrWhiteSpace(valores) Then Return String.Empty
        Dim ids As New System.Collections.Generic.List(Of String)
        For Each parte As String In valores.Split(","c)
            Dim id As Int64 = Int64.Parse(parte.Trim().Trim("'"c).Trim(), Globalization.NumberStyles.AllowLeadingSign, Globalization.CultureInfo.InvariantCulture)
            ids.Add(id.ToString(Globalization.CultureInfo.InvariantCulture))
        Next
        Return String.Join(",", ids)
    End Function

End Class
