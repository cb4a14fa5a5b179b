' Keeps the link table between boats and clients in SQL Server by building SQL text and running it
' through Execute and GetDataTable. Text values pass through EscaparTexto and numbers are written
' directly. Each write also updates client state through a Clientes object built on the same _da:
' adding a link marks the client active, and removing links hands the state check to
' ActualizarEstadoSinEmbarcacion. An update is a delete of the old pair followed by an insert of
' the new one. Several queries share the SELECT and JOIN text from SelectTexto, and each caller
' appends its own WHERE.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Entidades.Extensiones

Public Class EmbarcacionesClientes
    Inherits Comunes

#Region "Instancias"

    ''' <summary>
    ''' Hands the data access object to the base class. _da, used below to build Clientes helpers,
    ''' therefore points every status update at the same data access as the link writes.
    ''' </summary>
    Sub New(da As Datos.DataAccess)
        MyBase.New(da)
    End Sub

#End Region

#Region "ABM Caso Especial"

    ''' <summary>
    ''' Inserts one boat-client link. The steps run in a fixed order: the INSERT, then Sincroniza_I
    ''' with the exact SQL text and table name, then the client status change. If Execute fails, the
    ''' later steps are never reached.
    ''' </summary>
    Public Sub EmbarcacionesClientes_I(idEmbarcacion As Long, idCliente As Long, tipo As String, responsableCargos As Boolean, activo As Boolean, observacion As String)

        Dim sql As New Text.StringBuilder

        With sql

            .AppendLine("INSERT INTO EmbarcacionesClientes ")
            ' Column names come from the EmbarcacionCliente.Columnas enum names. The order of this
            ' list must match the order of the VALUES list below.
            .AppendLine("   (" & EmbarcacionCliente.Columnas.IdEmbarcacion.ToString)
            .AppendLine("   ," & EmbarcacionCliente.Columnas.IdCliente.ToString)
            .AppendLine("   ," & EmbarcacionCliente.Columnas.Tipo.ToString)
            .AppendLine("   ," & EmbarcacionCliente.Columnas.ResponsableCargos.ToString)
            .AppendLine("   ," & EmbarcacionCliente.Columnas.Activo.ToString)
            .AppendLine("   ," & EmbarcacionCliente.Columnas.Observacion.ToString)

            .AppendLine(" ) VALUES (")
            ' Numbers go in unquoted. Booleans are written as whatever GetStringFromBoolean
            ' returns.
            .AppendFormatLine("     {0} ", idEmbarcacion)
            .AppendFormatLine("   , {0} ", idCliente)
            ' Text values are wrapped in quotes after EscaparTexto, so O'Brien is stored from
            ' 'O''Brien', and a Nothing tipo becomes ''.
            .AppendFormatLine("   ,'{0}'", EscaparTexto(tipo))
            .AppendFormatLine("   , {0} ", GetStringFromBoolean(responsableCargos))
            .AppendFormatLine("   , {0} ", GetStringFromBoolean(activo))
            .AppendFormatLine("   ,'{0}'", EscaparTexto(observacion))

            .AppendLine(")")

        End With

        Execute(sql)

        Sincroniza_I(sql.ToString, "EmbarcacionesClientes")

        ' ---------------------------------------------------------------------------------------
        ' Cambio de estado de cliente 
        ' ---------------------------------------------------------------------------------------

        Dim clie As New Clientes(_da)
        ' Any new link sets the client to the name of Cliente.Estados.Activo, even if the client
        ' was already active.
        clie.ActualizarEstado(idCliente, Cliente.Estados.Activo.ToString)

    End Sub

    ''' <summary>
    ''' Update is done as delete-then-insert, so the key itself can change: entidadD names the row
    ''' to remove and entidadU supplies every value of the new row.
    ''' </summary>
    Public Sub EmbarcacionesClientes_U(entidadU As EmbarcacionCliente, entidadD As EmbarcacionCliente)

        ' The delete runs first, so the old pair is gone before the insert. When both entities
        ' share a key, the row is effectively replaced. The delete's status check may set the old
        ' client inactive, but if the new row uses the same client, the insert then sets it back
        ' to Activo.
        EmbarcacionesClientes_D(entidadD.IdEmbarcacion, entidadD.IdCliente)
        EmbarcacionesClientes_I(entidadU.IdEmbarcacion, entidadU.IdCliente, entidadU.Tipo, entidadU.ResponsableCargos, entidadU.Activo, entidadU.Observacion)

    End Sub

    ''' <summary>
    ''' Removes the single link identified by the boat and client pair. If no row matches, nothing
    ''' is deleted, but the sync and status steps still run.
    ''' </summary>
    Public Sub EmbarcacionesClientes_D(idEmbarcacion As Long, idCliente As Long)

        Dim sql As New Text.StringBuilder

        With sql
            .AppendLine("DELETE FROM EmbarcacionesClientes ")
            .AppendFormatLine(" WHERE idEmbarcacion = {0}", idEmbarcacion)
            .AppendFormatLine("   AND idCliente = {0}", idCliente)
        End With

        Execute(sql)

        ' The sync receives the DELETE text, in the same way the insert passes its INSERT text.
        Sincroniza_I(sql.ToString, "EmbarcacionesClientes")

        ' ---------------------------------------------------------------------------------------
        ' Si el cliente que quiero borrar tiene asociado otras embarcaciones el cliente no se
        ' modificarsá su estado a Inactivo.
        ' Se asignará estado de inactivo cuando quede con 0 (cero) embarcaciones asociadas.
        ' ---------------------------------------------------------------------------------------

        Dim clie As New Clientes(_da)
        ' This call comes after the DELETE, so the count of the client's remaining boats no longer
        ' includes the link that was just removed.
        clie.ActualizarEstadoSinEmbarcacion(idCliente)

    End Sub

    ''' <summary>
    ''' Returns the raw link row for one pair, or an empty table when the pair is not linked.
    ''' </summary>
    Public Function GetEmbarcacionesClientes(ByVal idEmbarcacion As Long, ByVal idCliente As Long) As DataTable

        Dim sql As New Text.StringBuilder

        With sql
            .AppendLine("SELECT * FROM EmbarcacionesClientes ")
            .AppendFormatLine(" WHERE idEmbarcacion = {0}", idEmbarcacion)
            .AppendFormatLine("   AND idCliente = {0}", idCliente)
        End With

        Return GetDataTable(sql)

    End Function

    ''' <summary>
    ''' Writes only the SELECT list and the FROM and JOIN clauses into stb. The caller must add a
    ''' WHERE, or none, immediately after.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As Text.StringBuilder, Optional ByVal mostrarNombres As Boolean = False)

        With stb
            ' mostrarNombres adds boat and client codes and names. Without it, only EC.* plus the
            ' category and IdCama columns come back.
            .AppendLine("SELECT EC.*")
            If mostrarNombres Then
                .AppendLine("   ,E.CodigoEmbarcacion")
                .AppendLine("   ,E.NombreEmbarcacion")
                .AppendLine("   ,C.CodigoCliente")
                .AppendLine("   ,C.NombreCliente")
            End If
            ' --------------------------------------------------------------------
            ' Propiedades adicionales.
            ' --------------------------------------------------------------------
            .AppendLine("      ,CTE.IdCategoriaEmbarcacion")
            .AppendLine("      ,CTE.NombreCategoriaEmbarcacion")
            ' A boat with no IdCama reports 0 instead of NULL, so readers of this column always
            ' get a number.
            .AppendLine("      ,CASE WHEN E.IdCama IS NULL THEN 0 ELSE E.idcama END as IdCama")
            ' --------------------------------------------------------------------
            .AppendLine("  FROM EmbarcacionesClientes EC")
            ' The INNER JOINs to Embarcaciones and CategoriasEmbarcaciones drop links whose boat
            ' or boat category does not match a row.
            .AppendLine(" INNER JOIN Embarcaciones E ON E.IdEmbarcacion = EC.IdEmbarcacion")
            ' The LEFT JOIN keeps a link even when its client row is missing; in that case the
            ' client columns are NULL.
            .AppendLine("  LEFT JOIN Clientes C ON C.IdCliente = EC.IdCliente")
            ' --------------------------------------------------------------------
            .AppendLine(" INNER JOIN CategoriasEmbarcaciones CTE ON E.IdCategoriaEmbarcacion = CTE.IdCategoriaEmbarcacion")
            ' --------------------------------------------------------------------
        End With

    End Sub

    ''' <summary>
    ''' Each Nullable filter is applied only when it HasValue, and Nothing means no restriction. For
    ''' example, activos=True, camaCortesia=Nothing and situacion=ALTA add one condition on E.Activo
    ''' and one with E.Situacion = 'ALTA'.
    ''' </summary>
    Public Function EmbarcacionesClientes_GA(activos As Boolean?, camaCortesia As Boolean?, mostrarNombres As Boolean, situacion As Embarcacion.Situaciones?) As DataTable

        Dim sql As New Text.StringBuilder

        With sql

            SelectTexto(sql, mostrarNombres)
            ' WHERE 1 = 1 is always true, so every optional filter below can start with AND
            ' whatever the combination.
            .AppendLine(" WHERE 1 = 1")
            If activos.HasValue Then
                .AppendFormat("  AND E.{0} = {1}", Embarcacion.Columnas.Activo.ToString, GetStringFromBoolean(activos.Value)).AppendLine()
            End If
            If camaCortesia.HasValue Then
                .AppendFormat("  AND E.{0} = {1}", Embarcacion.Columnas.UtilizaCamaDeCortesia.ToString, GetStringFromBoolean(camaCortesia.Value)).AppendLine()
            End If

            If situacion.HasValue Then
                ' The Situaciones enum member name is compared as quoted text.
                .AppendFormat("  AND E.{0} = '{1}'", Embarcacion.Columnas.Situacion.ToString, situacion.Value.ToString).AppendLine()
            End If

        End With

        Return GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Lists every link of one boat, with category and IdCama but without names.
    ''' </summary>
    Public Function EmbarcacionesClientes_G1(IdEmbarcacion As Long) As DataTable

        Dim sql As New Text.StringBuilder

        With sql

            SelectTexto(sql)
            .AppendFormatLine(" WHERE EC.IdEmbarcacion = {0}", IdEmbarcacion)

        End With

        Return GetDataTable(sql)

    End Function

    ''' <summary>
    ''' Searches links on any EC column by name. The column is put in square brackets with each ]
    ''' doubled, so Tipo]x becomes EC.[Tipo]]x], and Nothing becomes EC.[].
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        columna = "EC.[" & If(columna, String.Empty).Replace("]", "]]") & "]"
        Dim sql As New Text.StringBuilder("")

        With sql

            SelectTexto(sql)
            ' FormatoBuscar receives the bracketed column as {0} and the quote-escaped value as
            ' {1}.
            .AppendFormatLine(FormatoBuscar, columna, EscaparTexto(valor))

        End With

        Return GetDataTable(sql)

    End Function

#End Region

    ''' <summary>
    ''' Lists the clients of one boat with their type label and client and boat details. The INNER
    ''' JOIN to Categorias on the client's IdCategoria drops clients without a matching category.
    ''' </summary>
    Public Function GetPorEmbarcacion(ByVal idEmbarcacion As Long) As DataTable

        Dim sql As New Text.StringBuilder
        With sql
            .AppendLine("SELECT EC.*")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            ' Tipo equal to the name of TipoCliente.T gets the label for T. Every other value,
            ' NULL included, gets the label for A. Both labels come from
            ' General.getTipoResponsabilidad and are placed into the SQL as literals.
            .AppendLine("      ,(CASE WHEN EC.Tipo = '" & EmbarcacionCliente.TipoCliente.T.ToString & "' THEN '" & General.getTipoResponsabilidad(EmbarcacionCliente.TipoCliente.T.ToString) & "' ELSE '" & General.getTipoResponsabilidad(EmbarcacionCliente.TipoCliente.A.ToString) & "' END) AS NombreTipo")
            .AppendLine("      ,C.ApellidoMaterno")
            .AppendLine("      ,C.NombreDeFantasia")
            .AppendLine("      ,E.Matricula")
            .AppendLine("      ,E.UtilizaCamaDeCortesia")
            .AppendLine("      ,CAT.PerteneceAlComplejo")
            .AppendLine("  FROM EmbarcacionesClientes EC")
            .AppendLine(" INNER JOIN Clientes C ON EC.IdCliente = C.IdCliente")
            .AppendLine(" INNER JOIN Embarcaciones E ON EC.IdEmbarcacion = E.IdEmbarcacion")
            .AppendLine(" INNER JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
            .AppendLine(" WHERE EC.IdEmbarcacion =" & idEmbarcacion.ToString)
        End With

        Return GetDataTable(sql)

    End Function

    ''' <summary>
    ''' Builds rows for a client picker for one boat. The Embarcaciones join selects no columns and
    ''' only limits results to links whose boat exists.
    ''' </summary>
    Public Function GetPorEmbarcacionClienteCombo(ByVal idEmbarcacion As Long) As DataTable

        Dim sql As New Text.StringBuilder
        With sql
            .AppendLine("SELECT EC.IdCliente")
            ' Nombre is built as name, type label and a trailing marker, for example "Name, <label
            ' for T>, Responsable Cargos". A client who is not responsible ends with ", " and an
            ' empty string. ResponsableCargos is compared to the text 'True'.
            .AppendLine("      ,C.NombreCliente + ', ' + (CASE WHEN EC.Tipo = '" & EmbarcacionCliente.TipoCliente.T.ToString & "' THEN '" & General.getTipoResponsabilidad(EmbarcacionCliente.TipoCliente.T.ToString) & "' ELSE '" & General.getTipoResponsabilidad(EmbarcacionCliente.TipoCliente.A.ToString) & "' END) + ', ' + ( CASE WHEN EC.ResponsableCargos = 'True' THEN 'Responsable Cargos' ELSE '' END) AS Nombre ")
            .AppendLine("      ,EC.Activo")
            .AppendLine("      ,EC.Observacion")
            .AppendLine("  FROM EmbarcacionesClientes EC")
            .AppendLine("	INNER JOIN Clientes C ON EC.IdCliente = C.IdCliente")
            .AppendLine("	INNER JOIN Embarcaciones E ON EC.IdEmbarcacion = E.IdEmbarcacion")
            .AppendFormatLine(" WHERE EC.IdEmbarcacion = {0}", idEmbarcacion)
        End With

        Return GetDataTable(sql)

    End Function

    ''' <summary>
    ''' Lists every boat linked to one client, with the boat's Estado and Situacion. Both joins are
    ''' INNER, so links to missing boats or clients are left out.
    ''' </summary>
    Public Function GetPorCliente(ByVal idCliente As Long) As DataTable

        Dim sql As New Text.StringBuilder

        With sql
            .AppendLine("SELECT EC.*")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,(CASE WHEN EC.Tipo = '" & EmbarcacionCliente.TipoCliente.T.ToString & "' THEN '" & General.getTipoResponsabilidad(EmbarcacionCliente.TipoCliente.T.ToString) & "' ELSE '" & General.getTipoResponsabilidad(EmbarcacionCliente.TipoCliente.A.ToString) & "' END) AS NombreTipo")
            .AppendLine("      ,C.ApellidoMaterno")
            .AppendLine("      ,C.NombreDeFantasia")
            .AppendLine("      ,E.Matricula")
            .AppendLine("      ,E.UtilizaCamaDeCortesia")
            .AppendLine("      ,E.Estado")
            .AppendLine("      ,E.Situacion")
            .AppendLine("  FROM EmbarcacionesClientes EC")
            .AppendLine("	INNER JOIN Embarcaciones E ON EC.IdEmbarcacion = E.IdEmbarcacion")
            .AppendLine("	INNER JOIN Clientes C ON EC.IdCliente = C.IdCliente")
            .AppendLine(" WHERE EC.IdCliente = " & idCliente.ToString)
        End With

        Return GetDataTable(sql)

    End Function

    ''' <summary>
    ''' Returns the link for this pair only when its Tipo is the name of TipoCliente.T. An empty
    ''' table means the client is linked with another type, or not linked at all.
    ''' </summary>
    Public Function GetTitular(ByVal idEmbarcacion As Long, ByVal idCliente As Long) As DataTable

        Dim sql As New Text.StringBuilder
        With sql
            .AppendLine("SELECT EC.*")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,(CASE WHEN EC.Tipo = '" & EmbarcacionCliente.TipoCliente.T.ToString & "' THEN '" & General.getTipoResponsabilidad(EmbarcacionCliente.TipoCliente.T.ToString) & "' ELSE '" & General.getTipoResponsabilidad(EmbarcacionCliente.TipoCliente.A.ToString) & "' END) AS NombreTipo")
            .AppendLine("      ,C.ApellidoMaterno")
            .AppendLine("      ,C.NombreDeFantasia")
            .AppendLine("  FROM EmbarcacionesClientes EC")
            .AppendLine("	INNER JOIN Clientes C ON EC.IdCliente = C.IdCliente")
            .AppendLine(" WHERE EC.IdCliente =" & idCliente.ToString)
            .AppendLine("   AND EC.IdEmbarcacion =" & idEmbarcacion.ToString)
            .AppendLine("   AND EC.Tipo = '" & EmbarcacionCliente.TipoCliente.T.ToString & "'")
        End With

        Return GetDataTable(sql)

    End Function

    ''' <summary>
    ''' Returns the IdCliente of every link on the boat whose ResponsableCargos is 'True'. This may
    ''' be zero, one or several rows.
    ''' </summary>
    Public Function GetResponsablesDeCargos(ByVal idEmbarcacion As Long) As DataTable

        Dim sql As New Text.StringBuilder

        With sql
            .AppendLine("SELECT EC.IdCliente ")
            .AppendLine("  FROM EmbarcacionesClientes EC ")
            .AppendFormatLine(" WHERE IdEmbarcacion = {0}", idEmbarcacion)
            .AppendLine("  AND EC.ResponsableCargos = 'True'")
        End With

        Return GetDataTable(sql)

    End Function

    ''' <summary>
    ''' Gives a single responsible client id, or 0 when the boat has none. Callers must therefore
    ''' treat 0 as "none".
    ''' </summary>
    Public Function GetResponsableDeCargos(ByVal idEmbarcacion As Long) As Long

        Dim sql As New Text.StringBuilder
        With sql
            .AppendLine("SELECT EC.IdCliente ")
            .AppendLine("  FROM EmbarcacionesClientes EC ")
            .AppendLine(" WHERE IdEmbarcacion = " & idEmbarcacion.ToString)
            .AppendLine("  AND EC.ResponsableCargos = 'True'")
        End With

        ' The Using block disposes the table once the id has been read.
        Using dt As DataTable = GetDataTable(sql.ToString)
            If dt.Rows.Count > 0 Then
                ' There is no ORDER BY, so when several clients are responsible, which one is
                ' returned first is not fixed.
                Return dt.Rows(0).Field(Of Long)("IdCliente")
            Else
                Return 0
            End If
        End Using

    End Function

    ''' <summary>
    ''' Deletes every link of the boat in one statement.
    ''' </summary>
    Public Sub BorrarPorEmbarcacion(ByVal en As Entidades.Embarcacion)

        Dim sql As New Text.StringBuilder
        With sql
            .AppendLine("DELETE EmbarcacionesClientes ")
            .AppendLine(" WHERE " & EmbarcacionCliente.Columnas.IdEmbarcacion.ToString & " = " & en.IdEmbarcacion.ToString)
        End With
        Execute(sql)

        ' ---------------------------------------------------------------------------------------
        ' Si el cliente que quiero borrar tiene asociado otras embarcaciones el cliente no se
        ' modificarsá su estado a Inactivo.
        ' Se asignará estado de inactivo cuando quede con 0 (cero) embarcaciones asociadas.
        ' ---------------------------------------------------------------------------------------

        Dim clie As New Clientes(_da)
        ' The removed client ids are not collected before the delete, so the status check is
        ' called without a client id.
        clie.ActualizarEstadoSinEmbarcacion()

    End Sub

    ''' <summary>
    ''' Inserts one row per entry of en.Clientes, each with its own Execute. An empty list changes
    ''' nothing. Existing links of the boat are not removed here, so a client already linked is
    ''' inserted again.
    ''' </summary>
    Public Sub GrabarPorEmbarcacion(ByVal en As Entidades.Embarcacion)

        ' ---------------------------------------------------------------------------------------
        ' Cambio de estado de cliente 
        ' ---------------------------------------------------------------------------------------

        Dim clie As New Clientes(_da)

        For Each item In en.Clientes

            Dim sql As New Text.StringBuilder
            With sql
                .AppendLine("INSERT INTO EmbarcacionesClientes (")
                .AppendLine("       " & EmbarcacionCliente.Columnas.IdEmbarcacion.ToString)
                .AppendLine("      ," & EmbarcacionCliente.Columnas.IdCliente.ToString)
                .AppendLine("      ," & EmbarcacionCliente.Columnas.Tipo.ToString)
                .AppendLine("      ," & EmbarcacionCliente.Columnas.ResponsableCargos.ToString)
                .AppendLine("      ," & EmbarcacionCliente.Columnas.Activo.ToString)
                .AppendLine("      ," & EmbarcacionCliente.Columnas.Observacion.ToString)
                .AppendLine(") VALUES (")
                ' The boat id always comes from en, while the rest of the values come from each
                ' item.
                .AppendFormatLine("        {0} ", en.IdEmbarcacion)
                .AppendFormatLine("      , {0} ", item.IdCliente)
                .AppendFormatLine("      ,'{0}'", EscaparTexto(item.Tipo))
                .AppendFormatLine("      , {0} ", GetStringFromBoolean(item.ResponsableCargos))
                .AppendFormatLine("      , {0} ", GetStringFromBoolean(item.Activo))
                .AppendFormatLine("      ,'{0}'", EscaparTexto(item.Observacion))
                .AppendLine(")")
            End With
            Execute(sql)

            ' Each inserted client is set to Activo right after its own row, so an exception on a
            ' later item leaves the earlier rows inserted and those clients active.
            clie.ActualizarEstado(item.IdCliente, Cliente.Estados.Activo.ToString)

        Next

    End Sub

    ''' <summary>
    ''' Deletes every link of the client in one statement, then runs the same parameterless status
    ''' check as BorrarPorEmbarcacion.
    ''' </summary>
    Public Sub BorrarPorCliente(ByVal en As Entidades.Cliente)

        Dim sql As New Text.StringBuilder
        With sql
            .AppendLine("DELETE EmbarcacionesClientes ")
            .AppendLine(" WHERE " & EmbarcacionCliente.Columnas.IdCliente.ToString & " = " & en.IdCliente.ToString)
        End With
        Execute(sql)

        ' ---------------------------------------------------------------------------------------
        ' Si el cliente que quiero borrar tiene asociado otras embarcaciones el cliente no se
        ' modificarsá su estado a Inactivo.
        ' Se asignará estado de inactivo cuando quede con 0 (cero) embarcaciones asociadas.
        ' ---------------------------------------------------------------------------------------

        Dim clie As New Clientes(_da)
        clie.ActualizarEstadoSinEmbarcacion()

    End Sub

    ''' <summary>
    ''' Mirrors GrabarPorEmbarcacion from the client side: the client id comes from en and the boat
    ''' values come from each item. No client status is changed in this loop.
    ''' </summary>
    Public Sub GrabarPorCliente(ByVal en As Entidades.Cliente)

        ' ---------------------------------------------------------------------------------------
        ' Emb-Cli. - Nota: 60919
        ' ---------------------------------------------------------------------------------------

        For Each item In en.Embarcaciones

            Dim sql As New Text.StringBuilder
            With sql
                .AppendLine("INSERT INTO EmbarcacionesClientes (")
                .AppendLine("       " & EmbarcacionCliente.Columnas.IdEmbarcacion.ToString)
                .AppendLine("      ," & EmbarcacionCliente.Columnas.IdCliente.ToString)
                .AppendLine("      ," & EmbarcacionCliente.Columnas.Tipo.ToString)
                .AppendLine("      ," & EmbarcacionCliente.Columnas.ResponsableCargos.ToString)
                .AppendLine("      ," & EmbarcacionCliente.Columnas.Activo.ToString)
                .AppendLine("      ," & EmbarcacionCliente.Columnas.Observacion.ToString)
                .AppendLine(") VALUES (")
                .AppendFormatLine("        {0} ", item.IdEmbarcacion)
                .AppendFormatLine("      , {0} ", en.IdCliente)
                .AppendFormatLine("      ,'{0}'", EscaparTexto(item.Tipo))
                .AppendFormatLine("      , {0} ", GetStringFromBoolean(item.ResponsableCargos))
                .AppendFormatLine("      , {0} ", GetStringFromBoolean(item.Activo))
                .AppendFormatLine("      ,'{0}'", EscaparTexto(item.Observacion))
                .AppendFormatLine(")")
            End With
            Execute(sql)

        Next

        ' ---------------------------------------------------------------------------------------
        ' Emb-Cli. - Nota: 60919
        ' ---------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Counts the client's links with Tipo 'T' whose boat Situacion is the name of
    ''' Situaciones.ALTA. The count is the number of rows read back into a DataTable, so no match
    ''' gives 0.
    ''' </summary>
    Public Function GetCantidadEmbarcacionesTitular(ByVal idCliente As Long) As Integer

        Dim SQL As New Text.StringBuilder
        SQL.AppendFormat("SELECT * FROM EmbarcacionesClientes AS EC INNER JOIN Embarcaciones AS E ON EC.IdEmbarcacion = E.IdEmbarcacion WHERE EC.Tipo = 'T' AND E.Situacion = '{0}'", Embarcacion.Situaciones.ALTA.ToString)
        SQL.AppendFormat(" AND EC.IdCliente = {0}", idCliente)

        Return GetDataTable(SQL).Rows.Count

    End Function

    ''' <summary>
    ''' Reads audit rows of links in a date range, optionally for one client and boat, sorted by
    ''' client, boat and audit time.
    ''' </summary>
    Public Function GetAuditoriaEmbarcacionesClientes(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal idCliente As Long, ByVal idEmbarcacion As Long) As DataTable


        Dim sql As New Text.StringBuilder

        With sql
            ' Modificado is a constant single-space column returned on every row.
            .AppendLine("SELECT ' ' AS Modificado")
            .AppendLine("        ,AEC.FechaAuditoria")
            .AppendLine("        ,AEC.OperacionAuditoria")
            .AppendLine("        ,AEC.UsuarioAuditoria")
            .AppendLine("        ,CLI.CodigoCliente")
            .AppendLine("        ,AEC.IdCliente")
            .AppendLine("        ,CLI.NombreCliente")
            .AppendLine("        ,EMB.CodigoEmbarcacion")
            .AppendLine("        ,AEC.IdEmbarcacion")
            .AppendLine("        ,EMB.NombreEmbarcacion")
            .AppendLine("        ,AEC.Tipo")
            .AppendLine("        ,AEC.ResponsableCargos")
            .AppendLine("        ,AEC.Activo")
            .AppendLine("        ,AEC.Observacion")
            .AppendLine("  FROM AuditoriaEmbarcacionesClientes AEC")
            ' LEFT JOINs keep audit rows whose client or boat no longer exists, with NULL codes
            ' and names.
            .AppendLine("	LEFT JOIN Clientes CLI ON CLI.IdCliente = AEC.IdCliente")
            .AppendLine("	LEFT JOIN Embarcaciones EMB ON EMB.IdEmbarcacion = AEC.IdEmbarcacion")
            ' Only the date part is used: the range runs from 00:00:00 on fechaDesde to 23:59:59
            ' on fechaHasta. Equal dates therefore cover one whole day, and yyyyMMdd is a date
            ' form SQL Server reads the same way under every language setting.
            .AppendFormat("WHERE AEC.FechaAuditoria >= '{0} 00:00:00'", fechaDesde.ToString("yyyyMMdd"))
            .AppendFormat("	 AND AEC.FechaAuditoria <= '{0} 23:59:59'", fechaHasta.ToString("yyyyMMdd"))
            ' A value of 0 or less means no client filter.
            If idCliente > 0 Then
                .AppendLine("    AND AEC.IdCliente = " & idCliente.ToString)
            End If
            ' A value of 0 or less means no boat filter. The value is compared with
            ' EMB.CodigoEmbarcacion.
            If idEmbarcacion > 0 Then
                .AppendLine("    AND EMB.CodigoEmbarcacion = " & idEmbarcacion.ToString)
            End If
            .AppendLine("     ORDER BY AEC.IdCliente, AEC.IdEmbarcacion, AEC.FechaAuditoria")
        End With

        Return GetDataTable(sql)

    End Function

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a T-SQL string literal, and turns
    ''' Nothing into an empty string.
    ''' </summary>
    Private Function EscaparTexto(ByVal valor As String) As String
        Return If(valor, String.Empty).Replace("'", "''")
    End Function

End Class
