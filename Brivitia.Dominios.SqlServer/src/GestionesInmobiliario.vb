' Manages rows of GestionesInmobiliario, keyed by IdGestion and grouped by the Partida,
' IdTipoImpuesto and IdMunicipio trio. Each method assembles one SQL statement as text in a
' StringBuilder and passes it to the inherited Execute for writes or GetDataTable for reads,
' doubling quotes in text values inline. Besides single-row writes, two bulk deletes act on a
' whole trio, and one of them is limited to an exact description. Reads start from the column list
' that SelectTexto writes, and each caller appends its own filter and ordering.
Imports System.Text

''' <summary>
''' Clase GestionesInmobiliario
''' </summary>
Public Class GestionesInmobiliario : Inherits Comunes

    ''' <summary>
    ''' Hands the data access object to the Comunes base, which supplies the helpers used below.
    ''' </summary>
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Same insert rules as the account table, keyed on Partida instead of Cuenta. idGestion is
    ''' stored as passed, so the caller supplies it, for example from GetProximoId.
    ''' </summary>
    Public Sub GestionesInmobiliario_I(ByVal idGestion As Long, _
                                       ByVal Partida As Long, _
                                       ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer, _
                                       ByVal fechaRealizado As DateTime, _
                                       ByVal usuario As String, _
                                       ByVal descripcionGestion As String, _
                                       ByVal fechaUltimaModificacion As DateTime, _
                                       ByVal idTipoNotificacion As Integer)

        ' Column width is fetched once per call and applied through Left below. A description
        ' within the width is kept whole.
        Dim largoMaximo As Integer = GetAnchoCampo("GestionesInmobiliario", "DescripcionGestion")
        Dim stb As New StringBuilder("")

        With stb
            .Append("INSERT INTO GestionesInmobiliario")
            .Append("           (IdGestion")
            .Append("           ,Partida")
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .Append("           ,FechaRealizado")
            .Append("           ,Usuario")
            .Append("           ,DescripcionGestion")
            .Append("           ,FechaUltimaModificacion")
            .Append("           ,IdTipoNotificacion)")
            .Append("     VALUES")
            .AppendFormat("           ({0}", idGestion)
            .AppendFormat("           ,{0}", Partida)
            .AppendFormat("           ,{0}", IdTipoImpuesto)
            .AppendFormat("           ,{0}", IdMunicipio)
            ' An unset fechaRealizado, which is DateTime's default value, falls back to Now, so
            ' the inserted row always receives a date in this column.
            If fechaRealizado = Nothing Then
                .AppendFormat("           ,'{0}'", ObtenerFecha(Now, True))
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(fechaRealizado, True))
            End If
            ' Quote doubling keeps usuario and the description inside their literals. The
            ' description is cut to width first, and the server reads each doubled pair as one
            ' character, so the stored text still fits.
            .AppendFormat("           ,'{0}'", Replace(usuario, "'", "''"))
            .AppendFormat("           ,'{0}'", Replace(Left(descripcionGestion, largoMaximo), "'", "''"))
            ' Dates before 1 January 1980 and the unset default become NULL. Because the test is
            ' strictly less-than, 31 December 1979 is NULL while 1 January 1980 itself is
            ' formatted.
            If fechaUltimaModificacion = Nothing Then
                .Append("           ,null" + Chr(9))
            ElseIf fechaUltimaModificacion < New Date(1980, 1, 1) Then
                .Append("           ,null" + Chr(9))
            Else
                .AppendFormat("           ,'{0}'" + Chr(9), ObtenerFecha(fechaUltimaModificacion, True))
            End If

            ' A notification type of 0, which is what Nothing equals for an Integer, is inserted
            ' as NULL. Either branch also writes the closing parenthesis of the VALUES list.
            If idTipoNotificacion = Nothing Then
                .Append("           ,null)" + Chr(9))
            Else
                .AppendFormat("           ,{0})" + Chr(9), idTipoNotificacion)
            End If

        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Rewrites all stored columns of the row with that IdGestion. fechaRealizado goes through
    ''' ObtenerFecha as received, with no fallback to Now.
    ''' </summary>
    Public Sub GestionesInmobiliario_U(ByVal idGestion As Long, _
                                       ByVal Partida As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer, _
                                       ByVal fechaRealizado As DateTime, _
                                       ByVal usuario As String, _
                                       ByVal descripcionGestion As String, _
                                       ByVal fechaUltimaModificacion As DateTime, _
                                       ByVal idTipoNotificacion As Integer)

        Dim stb As New StringBuilder("")

        With stb
            .Append("UPDATE GestionesInmobiliario")
            .Append("   SET ")
            .AppendFormat("      Partida = {0}", Partida)
            .AppendFormat("      ,IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      ,IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      ,FechaRealizado = '{0}'", ObtenerFecha(fechaRealizado, True))
            .AppendFormat("      ,Usuario = '{0}'", Replace(usuario, "'", "''"))
            .AppendFormat("      ,DescripcionGestion = '{0}'", Replace(Left(descripcionGestion, GetAnchoCampo("GestionesInmobiliario", "DescripcionGestion")), "'", "''"))
            ' The modification stamp comes from the clock at the moment this statement is built.
            .AppendFormat("      ,FechaUltimaModificacion = '{0}'", ObtenerFecha(Date.Now, True))
            ' Unlike the insert, a type of 0 is written as 0.
            .AppendFormat("      ,IdTipoNotificacion = {0}", idTipoNotificacion)
            .AppendFormat(" WHERE IdGestion = {0}", idGestion)
        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Deletes the rows whose IdGestion matches. If nothing matches, nothing is removed.
    ''' </summary>
    Public Sub GestionesInmobiliario_D(ByVal idGestion As Long)

        Dim stb As New StringBuilder("")

        With stb
            .Append("DELETE FROM GestionesInmobiliario")
            .AppendFormat(" WHERE IdGestion = {0}", idGestion)
        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Deletes every gestion for one combination of Partida, IdTipoImpuesto and IdMunicipio in a
    ''' single statement. All three must match, so rows for the same Partida under another municipio
    ''' remain.
    ''' </summary>
    Public Sub GestionesInmobiliario_DPorPartida(ByVal Partida As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer)

        Dim stb As New StringBuilder("")

        With stb
            .Append("DELETE FROM GestionesInmobiliario")
            .AppendFormat("   WHERE Partida = {0}", Partida)
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio)
        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Narrower than GestionesInmobiliario_DPorPartida: on top of the same three filters, it
    ''' removes only rows whose description equals the literal ENVIO CARTA 1, using an exact
    ''' comparison rather than LIKE.
    ''' </summary>
    Public Sub GestionesInmobiliario_DGestionCarta1(ByVal Partida As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer)

        Dim stb As New StringBuilder("")

        With stb
            .Append("DELETE FROM GestionesInmobiliario")
            .AppendFormat("   WHERE Partida = {0}", Partida)
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" AND DescripcionGestion = 'ENVIO CARTA 1'  ")
        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Puts the common SELECT list and FROM clause, with alias G, at the start of the builder
    ''' passed in. It ends at the table alias, so callers can continue with WHERE or ORDER BY.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)

        With stb
            .Append("SELECT G.IdGestion")
            .Append("      ,G.Partida")
            .AppendLine("           ,G.IdTipoImpuesto")
            .AppendLine("           ,G.IdMunicipio")
            .Append("      ,G.FechaRealizado")
            .Append("      ,G.Usuario")
            .Append("      ,G.DescripcionGestion")
            .Append("      ,G.FechaUltimaModificacion")
            .Append("      ,G.IdTipoNotificacion")
            .Append("  FROM GestionesInmobiliario G")
        End With

    End Sub

    ''' <summary>
    ''' Returns the whole table sorted by FechaRealizado.
    ''' </summary>
    Public Function GestionesInmobiliario_GA() As DataTable
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  ORDER BY G.FechaRealizado")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Filtered list that joins TiposNotificaciones to return NombreTipoNotificacion under the name
    ''' TipoNotificacion. The LEFT JOIN keeps gestiones whose type has no matching row, with that
    ''' column NULL.
    ''' </summary>
    Public Function GestionesInmobiliario_GA(ByVal Partida As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            .Append("SELECT G.IdGestion")
            .Append("      ,G.Partida as Partida ")
            .AppendLine("           ,G.IdTipoImpuesto")
            .AppendLine("           ,G.IdMunicipio")
            .Append("      ,G.FechaRealizado")
            .Append("      ,G.Usuario")
            .Append("      ,G.DescripcionGestion")
            .Append("      ,G.FechaUltimaModificacion")
            .Append("      ,T.NombreTipoNotificacion as TipoNotificacion ")
            .Append("  FROM GestionesInmobiliario G ")
            .Append("  LEFT JOIN TiposNotificaciones T ON ")
            .Append("      T.IdTipoNotificacion = G.IdTipoNotificacion ")
            .Append("  WHERE G.Partida = " & Partida)
            .Append("  AND G.IdTipoImpuesto = " & IdTipoImpuesto)
            .Append("  AND G.IdMunicipio = " & IdMunicipio)
            .Append("  ORDER BY G.FechaRealizado")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Rows with the given IdGestion, in the SelectTexto layout.
    ''' </summary>
    Public Function GestionesInmobiliario_G1(ByVal idGestion As Long) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE G.IdGestion = {0}", idGestion)
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Same filter and ordering as the filtered GestionesInmobiliario_GA, but it returns the raw
    ''' IdTipoNotificacion without the join.
    ''' </summary>
    Public Function GestionesInmobiliario_GDeUnDato(ByVal Partida As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE G.Partida = {0}", Partida)
            .AppendFormat(" AND G.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat(" AND G.IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" ORDER BY G.FechaRealizado")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Adds a substring test on DescripcionGestion, so with descripcion CARTA a row described as
    ''' ENVIO CARTA 1 is returned. An empty descripcion produces LIKE '%%', which keeps every row
    ''' with a non-NULL description.
    ''' </summary>
    Public Function GestionesInmobiliario_GDeUnDato(ByVal Partida As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer, _
                                       ByVal descripcion As String) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE G.Partida = {0}", Partida)
            .AppendFormat(" AND G.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat(" AND G.IdMunicipio = {0}", IdMunicipio)
            .AppendFormat(" AND G.DescripcionGestion Like '%{0}%'", Replace(descripcion, "'", "''"))
            .AppendLine(" ORDER BY G.FechaRealizado")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Returns the next IdGestion as MAX plus one, so a maximum of 9 yields 10. On an empty table
    ''' MAX is NULL, whose text is empty, so 1 is returned.
    ''' </summary>
    Public Function GetProximoId() As Long

        Dim stb As New System.Text.StringBuilder("")
        Dim ultimoId As Integer

        stb.Length = 0
        stb.Append("SELECT MAX(IdGestion) AS maximo FROM GestionesInmobiliario")
        Dim dtUltimoId As DataTable = GetDataTable(stb.ToString)

        ultimoId = 0
        If dtUltimoId.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dtUltimoId.Rows(0).Item("maximo").ToString) Then
                ' Integer.Parse limits the readable maximum to the Integer range even though the
                ' result is Long, so a larger maximum makes the parse throw.
                ultimoId = Integer.Parse(dtUltimoId.Rows(0).Item("maximo").ToString) + 1
            Else
                ultimoId = 1
            End If
        End If

        GetProximoId = ultimoId

    End Function

    ''' <summary>
    ''' Contains search on a column named by the caller. The brackets and doubled ] keep the name
    ''' one identifier under alias G, and valor's quotes are doubled before it is wrapped in %. With
    ''' columna Usuario and valor adm, the filter reads G.[Usuario] LIKE '%adm%'.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = "G.[" & Replace(columna, "]", "]]") & "]"
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .Append("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Replace(valor, "'", "''"))
            .Append("%'")

        End With
        Return GetDataTable(stb.ToString)

    End Function

End Class
