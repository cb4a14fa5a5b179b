' Builds SQL text for the GestionesCuentas table in a StringBuilder and passes each statement to
' the inherited Execute for writes or to GetDataTable for reads. Rows are addressed by IdGestion.
' Lists filter on Cuenta, IdTipoImpuesto and IdMunicipio together and are ordered by
' FechaRealizado. Single quotes in text values are doubled before the value is quoted, and the
' description is first cut to the width GetAnchoCampo reports. SelectTexto writes the shared
' column list and FROM clause, and the readers append their WHERE and ORDER BY to the same builder
' after it.
Imports System.Text

''' <summary>
''' Clase GestionesCuentas
''' </summary>
Public Class GestionesCuentas : Inherits Comunes

    ''' <summary>
    ''' Passes the data access object to Comunes, whose inherited helpers every method below calls.
    ''' </summary>
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts one row. idGestion is written as received rather than generated, so the caller
    ''' chooses it, for example with GetProximoId.
    ''' </summary>
    Public Sub GestionesCuentas_I(ByVal idGestion As Long, _
                                 ByVal Cuenta As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer, _
                                       ByVal fechaRealizado As DateTime, _
                                       ByVal usuario As String, _
                                       ByVal descripcionGestion As String, _
                                       ByVal fechaUltimaModificacion As DateTime, _
                                       ByVal idTipoNotificacion As Integer)

        ' Width of DescripcionGestion, which Left uses below to cut longer descriptions. With a
        ' width of 200, a 250-character text keeps its first 200 characters.
        Dim largoMaximo As Integer = GetAnchoCampo("GestionesCuentas", "DescripcionGestion")
        Dim stb As New StringBuilder("")

        With stb
            .Append("INSERT INTO GestionesCuentas")
            .Append("           (IdGestion")
            .Append("           ,Cuenta")
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .Append("           ,FechaRealizado")
            .Append("           ,Usuario")
            .Append("           ,DescripcionGestion")
            .Append("           ,FechaUltimaModificacion")
            .Append("           ,IdTipoNotificacion)")
            .Append("     VALUES")
            .AppendFormat("           ({0}", idGestion)
            .AppendFormat("           ,{0}", Cuenta)
            .AppendFormat("           ,{0}", IdTipoImpuesto)
            .AppendFormat("           ,{0}", IdMunicipio)
            ' Comparing a DateTime with Nothing tests for its default value, 1 January of year 1,
            ' so an unset date is replaced by the current moment.
            If fechaRealizado = Nothing Then
                .AppendFormat("           ,'{0}'", ObtenerFecha(Now, True))
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(fechaRealizado, True))
            End If
            ' Each single quote is doubled so the value stays inside its SQL string literal; it's
            ' becomes it''s.
            .AppendFormat("           ,'{0}'", Replace(usuario, "'", "''"))
            ' The description is truncated before its quotes are doubled. The doubled quotes may
            ' make the literal longer than largoMaximo, but the stored text still fits because the
            ' server reads each pair back as one quote.
            .AppendFormat("           ,'{0}'", Replace(Left(descripcionGestion, largoMaximo), "'", "''"))
            ' An unset date and any date before 1 January 1980 are stored as NULL. For example, 15
            ' March 1975 gives null, while 2 February 1980 is formatted. The trailing tab only
            ' separates this fragment from the next.
            If fechaUltimaModificacion = Nothing Then
                .Append("           ,null" + Chr(9))
            ElseIf fechaUltimaModificacion < New Date(1980, 1, 1) Then
                .Append("           ,null" + Chr(9))
            Else
                .AppendFormat("           ,'{0}'" + Chr(9), ObtenerFecha(fechaUltimaModificacion, True))
            End If

            ' For an Integer, Nothing equals 0, so a notification type of 0 is stored as NULL,
            ' while 3 is written as 3. Both branches also close the VALUES list.
            If idTipoNotificacion = Nothing Then
                .Append("           ,null)" + Chr(9))
            Else
                .AppendFormat("           ,{0})" + Chr(9), idTipoNotificacion)
            End If
        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Overwrites every column except IdGestion in the matching row. fechaRealizado is formatted as
    ''' received, without the fallback to Now that the insert applies.
    ''' </summary>
    Public Sub GestionesCuentas_U(ByVal idGestion As Long, _
                                       ByVal Cuenta As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer, _
                                       ByVal fechaRealizado As DateTime, _
                                       ByVal usuario As String, _
                                       ByVal descripcionGestion As String, _
                                       ByVal fechaUltimaModificacion As DateTime, _
                                       ByVal idTipoNotificacion As Integer)

        Dim stb As New StringBuilder("")

        With stb
            .Append("UPDATE GestionesCuentas")
            .Append("   SET ")
            .AppendFormat("      Cuenta = {0}", Cuenta)
            .AppendFormat("      ,IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      ,IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      ,FechaRealizado = '{0}'", ObtenerFecha(fechaRealizado, True))
            .AppendFormat("      ,Usuario = '{0}'", Replace(usuario, "'", "''"))
            ' The width is looked up inline here, and the text is cut before its quotes are
            ' doubled, in the same order as the insert.
            .AppendFormat("      ,DescripcionGestion = '{0}'", Replace(Left(descripcionGestion, GetAnchoCampo("GestionesCuentas", "DescripcionGestion")), "'", "''"))
            ' The modification stamp is taken from Date.Now at the moment the statement is built.
            .AppendFormat("      ,FechaUltimaModificacion = '{0}'", ObtenerFecha(Date.Now, True))
            ' A type of 0 is written here as 0, not NULL.
            .AppendFormat("      ,IdTipoNotificacion = {0}", idTipoNotificacion)
            .AppendFormat(" WHERE IdGestion = {0}", idGestion)
        End With

        Execute(stb.ToString)

    End Sub

    Public Sub GestionesCuentas_D(ByVal idGestion As Long)

        Dim stb As New StringBuilder("")

        With stb
            .Append("DELETE FROM GestionesCuentas")
            .AppendFormat(" WHERE IdGestion = {0}", idGestion)
        End With

        Execute(stb.ToString)

    End Sub


    ''' <summary>
    ''' Writes the column list and FROM clause, with alias G, onto the caller's builder. It must be
    ''' the first text appended, because callers continue directly with WHERE or ORDER BY.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)

        With stb
            .Append("SELECT G.IdGestion")
            .Append("      ,G.Cuenta")
            .AppendLine("           ,G.IdTipoImpuesto")
            .AppendLine("           ,G.IdMunicipio")
            .Append("      ,G.FechaRealizado")
            .Append("      ,G.Usuario")
            .Append("      ,G.DescripcionGestion")
            .Append("      ,G.FechaUltimaModificacion")
            .Append("      ,G.IdTipoNotificacion")
            .Append("  FROM GestionesCuentas G")
        End With

    End Sub

    Public Function GestionesCuentas_GA() As DataTable
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  ORDER BY G.FechaRealizado")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' This is the only read here that joins TiposNotificaciones. It returns the type's name as
    ''' TipoNotificacion in place of the id. The LEFT JOIN keeps gestiones whose type is NULL or has
    ''' no match, with that column NULL.
    ''' </summary>
    Public Function GestionesCuentas_GA(ByVal Cuenta As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            .Append("SELECT G.IdGestion")
            .Append("      ,G.Cuenta as Cuenta ")
            .AppendLine("           ,G.IdTipoImpuesto")
            .AppendLine("           ,G.IdMunicipio")
            .Append("      ,G.FechaRealizado")
            .Append("      ,G.Usuario")
            .Append("      ,G.DescripcionGestion")
            .Append("      ,G.FechaUltimaModificacion")
            .Append("      ,T.NombreTipoNotificacion as TipoNotificacion ")
            .Append("  FROM GestionesCuentas G ")
            .Append("  LEFT JOIN TiposNotificaciones T ON ")
            .Append("      T.IdTipoNotificacion = G.IdTipoNotificacion ")
            .Append("  WHERE G.Cuenta = " & Cuenta)
            .AppendFormat("  AND G.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND G.IdMunicipio = {0}", IdMunicipio)
            .Append("  ORDER BY G.FechaRealizado")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    Public Function GestionesCuentas_G1(ByVal idGestion As Long) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE G.IdGestion = {0}", idGestion)
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Same filter and order as the filtered GestionesCuentas_GA, but it returns the raw
    ''' IdTipoNotificacion and has no join.
    ''' </summary>
    Public Function GestionesCuentas_GDeUnDato(ByVal Cuenta As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE G.Cuenta = {0}", Cuenta)
            .AppendFormat("  AND G.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND G.IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" ORDER BY G.FechaRealizado")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Adds a contains match by wrapping descripcion in %, so 'carta' matches any description
    ''' holding that text. An empty string matches every non-NULL description, and % or _ inside
    ''' descripcion keep their wildcard meaning.
    ''' </summary>
    Public Function GestionesCuentas_GDeUnDato(ByVal Cuenta As Long, _
                          ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer, _
                                       ByVal descripcion As String) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE G.Cuenta = {0}", Cuenta)
            .AppendFormat("  AND G.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND G.IdMunicipio = {0}", IdMunicipio)
            .AppendFormat(" AND G.DescripcionGestion Like '%{0}%'", Replace(descripcion, "'", "''"))
            .AppendLine(" ORDER BY G.FechaRealizado")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Reads MAX(IdGestion) and adds one, so a maximum of 41 gives 42. On an empty table MAX is
    ''' NULL, whose text is empty, so the result is 1. If no row came back at all, 0 is returned.
    ''' </summary>
    Public Function GetProximoId() As Long

        Dim stb As New System.Text.StringBuilder("")
        Dim ultimoId As Integer

        stb.Length = 0
        stb.Append("SELECT MAX(IdGestion) AS maximo FROM GestionesCuentas")
        Dim dtUltimoId As DataTable = GetDataTable(stb.ToString)

        ultimoId = 0
        If dtUltimoId.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dtUltimoId.Rows(0).Item("maximo").ToString) Then
                ' The maximum is parsed as Integer, so a value above Integer.MaxValue throws even
                ' though the function returns Long.
                ultimoId = Integer.Parse(dtUltimoId.Rows(0).Item("maximo").ToString) + 1
            Else
                ultimoId = 1
            End If
        End If

        GetProximoId = ultimoId

    End Function

    ''' <summary>
    ''' Finds rows whose chosen column contains valor. The column name is bracketed with any ]
    ''' doubled, so Usuario becomes G.[Usuario] and a]b becomes G.[a]]b], which keeps it a single
    ''' identifier. valor has its quotes doubled and is wrapped in %.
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
