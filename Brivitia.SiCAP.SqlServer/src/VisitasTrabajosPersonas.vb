' Keeps the people attached to each work visit, one row per visit and person document. Rows are
' added one at a time and removed together per visit. Reads share SelectTexto, which left joins
' Personas, so a linked document with no person row still appears with NULL person fields.
' GetPorVisitasTrabajosPersonas takes a comma-separated list of visit numbers, which
' ListaNumerosVisitas re-parses into the text of an IN list.
Imports Brivitia.Datos
Imports System.Text
Imports Brivitia.Entidades

Public Class VisitasTrabajosPersonas
    Inherits Brivitia.SqlServer.Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub

    ''' <summary>
    ''' Adds one person to one visit. The visit number is concatenated as a Long, so only digits and
    ''' possibly a minus sign reach the text.
    ''' </summary>
    Public Sub VisitasTrabajosPersonas_I(ByVal NumeroVisitaTrabajo As Long, ByVal TipoDocPersona As String, ByVal NroDocPersona As Long)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("INSERT INTO VisitasTrabajosPersonas")
            .AppendLine("   (NumeroVisitaTrabajo")
            .AppendLine("   ,TipoDocPersona")
            .AppendLine("   ,NroDocPersona")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & (NumeroVisitaTrabajo))
            .AppendLine("   ,'" & Replace(TipoDocPersona, "'", "''") & "'")
            .AppendLine("   ," & NroDocPersona.ToString)
            .AppendLine(")")
        End With

        Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Removes every person of the visit at once. To replace a visit's people, call this first and
    ''' then VisitasTrabajosPersonas_I for each person.
    ''' </summary>
    Public Sub VisitasTrabajosPersonas_D(ByVal NumeroVisitaTrabajo As Long)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("DELETE VisitasTrabajosPersonas")
            .AppendLine("  WHERE NumeroVisitaTrabajo = " & NumeroVisitaTrabajo.ToString)
        End With

        Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Returns the link columns plus the Personas fields. The callers append any filter and the
    ''' ordering.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT VPT.NumeroVisitaTrabajo")
            .AppendLine("      ,VPT.TipoDocPersona")
            .AppendLine("      ,VPT.NroDocPersona")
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
            .AppendLine("  FROM VisitasTrabajosPersonas VPT ")
            .AppendLine("  LEFT JOIN Personas P ON P.TipoDocPersona = VPT.TipoDocPersona AND P.NroDocPersona = VPT.NrodocPersona ")
        End With
    End Sub

    Public Function VisitasTrabajosPersonas_GA() As DataTable
        Dim sql As New StringBuilder
        SelectTexto(sql)
        sql.Append("  ORDER BY VPT.TipoDocPersona, VPT.NroDocPersona ")

        Return GetDataTable(sql.ToString)

    End Function

    Public Function GetPersonasPorVisitaTrabajo(ByVal NumeroVisitaTrabajo As Long) As DataTable
        Dim sql As New StringBuilder

        SelectTexto(sql)
        ' The parameter is a Long, so the format placeholder can only produce digits.
        sql.AppendFormat(" WHERE VPT.NumeroVisitaTrabajo = {0}", NumeroVisitaTrabajo)
        sql.Append("  ORDER BY VPT.TipoDocPersona, VPT.NroDocPersona ")

        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Takes a comma-separated string; for example, "12, 15,,20" becomes IN (12,15,20). At least
    ''' one number is needed, because an input with none leaves nothing between the parentheses.
    ''' </summary>
    Public Function GetPorVisitasTrabajosPersonas(ByVal visitas As String) As DataTable

        Dim sql As New StringBuilder
        SelectTexto(sql)
        ' The built text is passed to AppendFormat as its format string. This works only because
        ' the list holds digits, minus signs and commas, never braces.
        sql.AppendFormat(" WHERE VPT.NumeroVisitaTrabajo in (" & ListaNumerosVisitas(visitas) & ")")
        sql.Append("  ORDER BY VPT.TipoDocPersona, VPT.NroDocPersona ")

        Return GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Each non-blank piece is trimmed and parsed as a Long with the invariant culture, then
    ''' written back in invariant form, so " 007" becomes 7. Empty pieces from doubled or trailing
    ''' commas are skipped. A non-numeric piece makes Long.Parse throw FormatException, and an
    ''' out-of-range one throws OverflowException. The numbers are joined with commas and no spaces.
    ''' </summary>
    Private Shared Function ListaNumerosVisitas(ByVal visitas As String) As String
        Dim numeros As New System.Collections.Generic.List(Of String)
        For Each parte As String In visitas.Split(","c)
            If parte.Trim.Length > 0 Then
                numeros.Add(Long.Parse(parte.Trim, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture))
            End If
        Next
        Return String.Join(",", numeros.ToArray)
    End Function

End Class
