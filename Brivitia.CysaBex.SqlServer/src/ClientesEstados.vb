' Builds SQL text for client status rows and for a joined client listing, and runs it through the
' Execute and GetDataTable methods inherited from Comunes. Values are written directly into the
' statement text, so each string value has its single quotes doubled first. SelectTexto produces
' the shared SELECT with its joins. ClientesEstados_G1, ClientesEstados_GA and Buscar each append
' their own WHERE or ORDER BY clause to that SELECT.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Datos
Imports System.Text
Imports System.Text.RegularExpressions

Public Class ClientesEstados
    Inherits Comunes

    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Writes one status row for a client. IdCliente goes in unquoted as a number, while the date,
    ''' status and user go in as quoted literals.
    ''' </summary>
    Public Sub ClientesEstados_I(CliEst As ClienteEstado)
        Dim stb As New StringBuilder("")
        With stb
            .Append("INSERT INTO ClientesEstados")
            .AppendFormat("      ({0}", ClienteEstado.Columnas.IdCliente.ToString)
            .AppendFormat("      ,{0}", ClienteEstado.Columnas.Fecha.ToString)
            .AppendFormat("      ,{0}", ClienteEstado.Columnas.Estado.ToString)
            .AppendFormat("      ,{0}", ClienteEstado.Columnas.IdUsuario.ToString)
            .Append("           )")
            .Append("     VALUES")
            .AppendFormat("           ({0}", CliEst.IdCliente)
            ' The date part uses the yyyyMMdd form, which SQL Server reads the same way under any
            ' language setting.
            .AppendFormat("           ,'{0}'", CliEst.Fecha.ToString("yyyyMMdd HH:mm:sss"))
            ' If Convert.ToString yields Nothing, an empty string is used, so Replace is never
            ' called on Nothing. A value such as O'Brien is sent as O''Brien.
            .AppendFormat("           ,'{0}'", If(Convert.ToString(CliEst.Estado), String.Empty).Replace("'", "''"))
            .AppendFormat("           ,'{0}'", If(Convert.ToString(CliEst.IdUsuario), String.Empty).Replace("'", "''"))
            .Append("           )")
        End With

        Try
            Me.Execute(stb.ToString)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Removes every status row of the given client, then passes the same DELETE text and the table
    ''' name to Sincroniza_I. If Execute throws, Sincroniza_I is not called.
    ''' </summary>
    Public Sub ClientesEstados_D(idCliente As Long)
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("DELETE FROM ClientesEstados")
            .AppendFormat(" WHERE IdCliente = {0}", idCliente)
        End With

        Me.Execute(stb.ToString)

        Me.Sincroniza_I(stb.ToString, "ClientesEstados")
    End Sub

    ''' <summary>
    ''' This query reads from Clientes, not ClientesEstados. It returns the joined row for one
    ''' client and includes the Foto column, which the list and search queries leave out.
    ''' </summary>
    Public Function ClientesEstados_G1(idCliente As Long) As DataTable
        Dim stb As New StringBuilder("")
        SelectTexto(stb, True)

        stb.AppendFormat(" WHERE C.IdCliente = {0}", idCliente)

        Return Me.GetDataTable(stb.ToString)
    End Function

    Public Function ClientesEstados_GA() As DataTable
        Dim stb As New StringBuilder("")
        SelectTexto(stb, False)

        stb.AppendLine(" ORDER BY C.NombreCliente ")

        Return Me.GetDataTable(stb.ToString)
    End Function

    Private Sub SelectTexto(ByVal stb As StringBuilder, Imagen As Boolean)
        With stb
            ' Any text already in the builder is discarded, so callers must append their clauses
            ' only after this call.
            .Length = 0
            .AppendLine("SELECT C.CodigoCliente")
            .AppendLine("      ,C.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,C.IdCategoria")
            .AppendLine("      ,CT.NombreCategoria")
            .AppendLine("      ,C.IdTipoPersona")
            .AppendLine("      ,C.CamasAsignadas")
            .AppendLine("      ,C.FechaFirmaMandato")
            .AppendLine("      ,C.ApellidoMaterno")
            .AppendLine("      ,C.IdCategoriaFiscal")
            .AppendLine("		 ,CF.NombreCategoriaFiscal")
            .AppendLine("      ,C.IdTipoSociedad")
            .AppendLine("      ,TS.NombreTipoSociedad")
            .AppendLine("      ,C.NombreDeFantasia")
            .AppendLine("      ,C.Direccion")
            .AppendLine("		 ,C.IdLocalidad")
            .AppendLine("		 ,L.NombreLocalidad")
            .AppendLine("      ,C.Telefono")
            .AppendLine("      ,C.Celular")
            .AppendLine("      ,C.CorreoElectronico")
            .AppendLine("      ,C.FechaNacimiento")
            .AppendLine("      ,C.TipoDocumento")
            .AppendLine("      ,C.NroDocumento")
            .AppendLine("      ,C.CUIT")
            .AppendLine("		 ,C.IdEstadoCivil")
            .AppendLine("		 ,EC.NombreEstadoCivil")
            .AppendLine("		 ,C.IdNacionalidad")
            .AppendLine("		 ,N.NombreNacionalidad")
            .AppendLine("      ,C.IdClienteConyuge")
            .AppendLine("		 ,C2.CodigoCliente AS CodigoClienteConyuge")
            .AppendLine("		 ,C2.NombreCliente AS NombreClienteConyuge")
            .AppendLine("		 ,C.IdTipoTimonel")
            .AppendLine("		 ,TT.NombreTipoTimonel")
            .AppendLine("		 ,C.NumeroCarnetTimonel")
            .AppendLine("		 ,C.FechaEstatuto")
            .AppendLine("		 ,C.FechaActaDistribucionCargos")
            .AppendLine("		 ,C.FechaPoder")
            .AppendLine("		 ,C.FechaContratoSocial")
            .AppendLine("		 ,C.FechaDesignacionGerente")
            If Imagen Then .AppendLine("      ,C.Foto")
            .AppendLine("      ,C.Observacion")
            .AppendLine("      ,C.FechaAlta")
            .AppendLine("      ,C.Estado")
            .AppendLine("      ,C.Activo")
            .AppendLine("  FROM Clientes C")
            ' These three inner joins drop any client that has no matching locality, fiscal
            ' category or category. The remaining joins are outer joins, so their name columns may
            ' come back null.
            .AppendLine("	INNER JOIN Localidades L ON L.IdLocalidad = C.IdLocalidad")
            .AppendLine("	INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = C.IdCategoriaFiscal")
            .AppendLine("	INNER JOIN Categorias CT ON CT.IdCategoria = C.IdCategoria")
            .AppendLine("	LEFT OUTER JOIN EstadosCiviles EC ON EC.IdEstadoCivil = C.IdEstadoCivil")
            .AppendLine("	LEFT OUTER JOIN Nacionalidades N ON N.IdNacionalidad = C.IdNacionalidad")
            .AppendLine("	LEFT OUTER JOIN TiposTimoneles TT ON TT.IdTipoTimonel = C.IdTipoTimonel")
            .AppendLine("	LEFT OUTER JOIN TiposSociedades TS ON TS.IdTipoSociedad = C.IdTipoSociedad")
            .AppendLine("	LEFT OUTER JOIN Clientes C2 ON C2.IdCliente = C.IdClienteConyuge")
        End With
    End Sub

    Public Function Buscar(columna As String, valor As String) As DataTable
        ' Only letters, digits and underscores are kept. For example, 'Nombre Localidad' becomes
        ' NombreLocalidad.
        columna = Regex.Replace(If(columna, String.Empty), "[^A-Za-z0-9_]", String.Empty)
        columna = "C." + columna
        ' Names of columns from joined tables move from the C alias to that table's alias, so
        ' NombreLocalidad ends as L.NombreLocalidad. Any other name stays on C.
        If columna = "C.NombreLocalidad" Then columna = columna.Replace("C.", "L.")
        If columna = "C.NombreCategoria" Then columna = columna.Replace("C.", "CT.")
        If columna = "C.NombreCategoriaFiscal" Then columna = columna.Replace("C.", "CF.")
        If columna = "C.NombreEstadoCivil" Then columna = columna.Replace("C.", "EC.")
        If columna = "C.NombreNacionalidad" Then columna = columna.Replace("C.", "N.")
        If columna = "C.NombreTipoTimonel" Then columna = columna.Replace("C.", "TT.")
        If columna = "C.NombreTipoSociedad" Then columna = columna.Replace("C.", "TS.")

        Dim stb As New StringBuilder("")
        SelectTexto(stb, False)
        With stb
            ' The value is wrapped in %, so it matches anywhere in the column. Nothing becomes
            ' empty and gives '%%', which matches every non-null value. Percent signs and
            ' underscores inside the value keep their LIKE meaning.
            .AppendLine(" WHERE " + columna + " LIKE '%" + If(valor, String.Empty).Replace("'", "''") + "%'")
            .AppendLine(" ORDER BY C.NombreCliente ")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function


End Class
