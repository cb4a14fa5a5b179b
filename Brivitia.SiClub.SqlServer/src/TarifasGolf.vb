Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports Brivitia.Datos

''' <summary>
''' Data access for the TarifasGolf table. Every method writes its SQL as literal text into a
''' StringBuilder and passes it to the base class's Execute or GetDataTable; no command parameters
''' are used.
''' </summary>
Public Class TarifasGolf
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside a T-SQL string literal, turning O'Neil
    ''' into O''Neil. Nothing comes back as Nothing, and AppendFormat renders that as an empty
    ''' string, so the SQL gets ''.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps the column in brackets after the alias and doubles any closing bracket, so "a]b"
    ''' becomes TG.[a]]b]. Nothing becomes TG.[].
    ''' </summary>
    Private Shared Function CitarColumna(ByVal prefijo As String, ByVal columna As String) As String
        If columna Is Nothing Then columna = String.Empty
        Return prefijo & ".[" & columna.Replace("]", "]]") & "]"
    End Function

    Public Sub TarifasGolf_I(ByVal IdTarifaGolf As Integer, ByVal NombreTarifaGolf As String, ByVal MontoSugerido As Decimal, ByVal AñosDesde As Integer, ByVal AñosHasta As Integer)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("INSERT INTO TarifasGolf")
            .Append("           (IdTarifaGolf")
            .Append("           ,NombreTarifaGolf")
            .Append("           ,MontoSugerido")
            .Append("           ,AñosDesde")
            .Append("           ,AñosHasta)")
            .Append("     VALUES (")
            .AppendFormat("           {0}", IdTarifaGolf)
            .AppendFormat("           ,'{0}'", EscaparTexto(NombreTarifaGolf))
            ' Invariant culture always writes a period as the decimal separator, so 12,5 entered
            ' under a comma culture reaches SQL as 12.5.
            .AppendFormat("           ,{0}", MontoSugerido.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("           ,{0}", AñosDesde)
            .AppendFormat("           ,{0})", AñosHasta)
        End With

        ' Sincroniza_I receives exactly the text that was executed. It runs only if Execute
        ' returns without throwing.
        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "TarifasGolf")

        Return
    End Sub

    Public Sub TarifasGolf_U(ByVal IdTarifaGolf As Integer, ByVal NombreTarifaGolf As String, ByVal MontoSugerido As Decimal, ByVal AñosDesde As Integer, ByVal AñosHasta As Integer)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("UPDATE TarifasGolf")
            .AppendFormat("   SET ")
            .AppendFormat("      NombreTarifaGolf = '{0}'", EscaparTexto(NombreTarifaGolf))
            .AppendFormat("      ,MontoSugerido = {0}", MontoSugerido.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,AñosDesde = {0}", AñosDesde)
            .AppendFormat("      ,AñosHasta = {0}", AñosHasta)
            .AppendFormat(" WHERE IdTarifaGolf = {0}", IdTarifaGolf)
        End With

        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "TarifasGolf")

        Return
    End Sub

    Public Sub TarifasGolf_D(ByVal IdTarifaGolf As Integer)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("DELETE FROM TarifasGolf")
            .AppendFormat("      WHERE IdTarifaGolf = {0}", IdTarifaGolf)
        End With

        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "TarifasGolf")

        Return

    End Sub

    ''' <summary>
    ''' Appends the column list and FROM with alias TG but no WHERE. Callers append their own
    ''' filters, which must use the TG alias.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        With stb
            .Append("SELECT TG.IdTarifaGolf")
            .Append("      ,TG.NombreTarifaGolf")
            .Append("      ,TG.MontoSugerido")
            .Append("      ,TG.AñosDesde")
            .Append("      ,TG.AñosHasta")
            .Append("  FROM TarifasGolf TG")
        End With

        Return
    End Sub

    Public Function TarifasGolf_GA() As DataTable
        Dim strSQL As New StringBuilder("")

        SelectTexto(strSQL)

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    Public Function TarifasGolf_G1(ByVal IdTarifaGolf As Integer) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            ' The SELECT goes into the same builder first, so the WHERE below lands after the
            ' FROM.
            SelectTexto(strSQL)
            .AppendFormat(" WHERE TG.IdTarifaGolf = {0}", IdTarifaGolf)
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    Public Function GetPorNombre(ByVal nombre As String) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            ' Matches the name anywhere in the text. An empty nombre gives '%%', which matches
            ' every non-NULL name. Only quotes are escaped, so % or _ typed in nombre act as
            ' wildcards.
            .AppendFormat(" WHERE TG.NombreTarifaGolf LIKE '%{0}%'", EscaparTexto(nombre))
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    Public Function GetPorCategoriaSocios(ByVal idCategoria As Integer, ByVal edad As Integer) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)

            ' The WHERE on CSTG.IdCategoriaSocio drops rows with no link, so only tariffs tied to
            ' the category come back.
            .AppendFormat(" LEFT JOIN CategoriasSociosTarifasGolf CSTG ON CSTG.IdTarifaGolf = TG.IdTarifaGolf ")
            .AppendFormat(" WHERE CSTG.IdCategoriaSocio = {0}", idCategoria)
            ' Both age bounds are inclusive and {0} is used twice. Age 18 matches a tariff from 18
            ' to 25, and age 26 does not.
            .AppendFormat(" AND TG.AñosDesde <= {0} AND TG.AñosHasta >= {0} ", edad)
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function
    Public Function GetParaNoSocios(ByVal edad As Integer) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)

            ' ParaVisitante is only used to filter and is not among the columns SelectTexto
            ' returns.
            .AppendFormat(" WHERE TG.ParaVisitante = 1")
            .AppendFormat(" AND TG.AñosDesde <= {0} AND TG.AñosHasta >= {0} ", edad)
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function


    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' The column is bracket-quoted before it goes into the SQL text, since it is written in as
        ' a name and not a value.
        columna = CitarColumna("TG", columna)

        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(EscaparTexto(valor))
            .Append("%'")
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    Public Function GetIdMaximo() As Integer
        Dim stb As New StringBuilder("")
        Dim dt As DataTable

        With stb
            .AppendLine("SELECT MAX(IdTarifaGolf) AS maximo ")
            .AppendLine(" FROM dbo.TarifasGolf")
        End With

        dt = Me.GetDataTable(stb.ToString)

        ' MAX over an empty table still returns one row holding NULL. Its ToString is empty, so
        ' the method returns 0. Otherwise the value is parsed, so a maximum of 7 returns 7.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString) Then
            Return Int32.Parse(dt.Rows(0).Item("maximo").ToString)
        Else
            Return 0
        End If
    End Function

End Class
