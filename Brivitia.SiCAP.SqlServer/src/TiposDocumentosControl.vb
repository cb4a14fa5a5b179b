' Builds SQL for the TiposDocumentosControl catalog. Write statements go to Execute; reads start
' from the SelectTexto column list, aliased TDC, and return a DataTable from GetDataTable. The
' caller chooses identifiers, and TiposDocumentosControl_GetIdMaximo reports the highest one in
' use. GetPorTipo matches Tipo exactly, while GetPorNombre and Buscar match substrings.
Imports Brivitia.Datos
Imports System.Text

Public Class TiposDocumentosControl
    Inherits Brivitia.SqlServer.Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub

    ''' <summary>
    ''' The id is inserted as given, so it must not already exist. Both text columns have their
    ''' single quotes doubled before being quoted.
    ''' </summary>
    Public Sub TiposDocumentosControl_I(ByVal IdTipoDocumentoControl As Integer, ByVal NombreTipoDocumentoControl As String, ByVal Tipo As String)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("INSERT INTO TiposDocumentosControl")
            .AppendLine("   (IdTipoDocumentoControl")
            .AppendLine("   ,NombreTipoDocumentoControl")
            .AppendLine("   ,Tipo")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & IdTipoDocumentoControl.ToString)
            .AppendLine("   ,'" & Replace(NombreTipoDocumentoControl, "'", "''") & "'")
            .AppendLine("   ,'" & Replace(Tipo, "'", "''") & "'")
            .AppendLine(")")
        End With

        Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Rewrites the name and Tipo of the row with this id. An unknown id changes zero rows, and
    ''' nothing here reports it.
    ''' </summary>
    Public Sub TiposDocumentosControl_U(ByVal IdTipoDocumentoControl As Integer, ByVal NombreTipoDocumentoControl As String, ByVal Tipo As String)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("UPDATE TiposDocumentosControl SET ")
            .AppendLine("   NombreTipoDocumentoControl = '" & Replace(NombreTipoDocumentoControl, "'", "''") & "'")
            .AppendLine("   ,Tipo = '" & Replace(Tipo, "'", "''") & "'")
            .AppendLine(" WHERE IdTipoDocumentoControl = " & IdTipoDocumentoControl.ToString)
        End With

        Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Deletes by id only. No check is made here for TiposAccesosDocumentos rows that reference
    ''' this id.
    ''' </summary>
    Public Sub TiposDocumentosControl_D(ByVal IdTipoDocumentoControl As Integer)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("DELETE FROM TiposDocumentosControl")
            .AppendLine(" WHERE IdTipoDocumentoControl = " & IdTipoDocumentoControl.ToString)
        End With

        Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Resets the builder so each reader gets the same three columns and appends its own clauses
    ''' after the FROM.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT TDC.IdTipoDocumentoControl")
            .AppendLine("      ,TDC.NombreTipoDocumentoControl")
            .AppendLine("      ,TDC.Tipo")
            .AppendLine(" FROM TiposDocumentosControl TDC")
        End With
    End Sub

    Public Function TiposDocumentosControl_GA() As DataTable

        Dim sql As New System.Text.StringBuilder
        SelectTexto(sql)
        ' Append adds no line break; the leading spaces keep ORDER BY apart from the table alias.
        sql.Append("  ORDER BY TDC.NombreTipoDocumentoControl")

        Return Me.GetDataTable(sql.ToString)

    End Function

    Public Function TiposDocumentosControl_G1(ByVal IdTipoDocumentoControl As Integer) As DataTable

        Dim sql As New System.Text.StringBuilder
        SelectTexto(sql)
        ' The unqualified column resolves to TDC because it is the only table in the FROM clause.
        sql.AppendLine(" WHERE IdTipoDocumentoControl = " & IdTipoDocumentoControl.ToString)

        Return Me.GetDataTable(sql.ToString)

    End Function

    Public Function GetPorNombre(ByVal NombreTipoDocumentoControl As String) As DataTable

        Dim sql As New System.Text.StringBuilder
        SelectTexto(sql)
        ' An input of doc becomes LIKE '%doc%'. Any % or _ in the input acts as a wildcard, and an
        ' empty input matches every non-null name.
        sql.AppendLine(" WHERE TDC.NombreTipoDocumentoControl LIKE '%" & Replace(NombreTipoDocumentoControl, "'", "''") & "%'")
        sql.AppendLine(" ORDER BY TDC.NombreTipoDocumentoControl")

        Return Me.GetDataTable(sql.ToString)

    End Function

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        ' Bracket-quoting with ] doubled keeps the supplied name as one identifier; for example,
        ' Tipo becomes TDC.[Tipo].
        columna = "TDC.[" & columna.Replace("]", "]]") & "]"

        Dim sql As New System.Text.StringBuilder
        SelectTexto(sql)
        sql.AppendLine(" WHERE ")
        sql.Append(columna)
        sql.Append(" LIKE '%")
        sql.Append(Replace(valor, "'", "''"))
        sql.Append("%'")

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Returns one row even on an empty table, with maximo NULL in that case.
    ''' </summary>
    Public Function TiposDocumentosControl_GetIdMaximo() As DataTable

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("SELECT MAX(IdTipoDocumentoControl) AS maximo ")
            .AppendLine(" FROM TiposDocumentosControl")
        End With

        Return GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Matches Tipo exactly, unlike the LIKE searches, and has no ORDER BY, so row order is
    ''' whatever the server returns.
    ''' </summary>
    Public Function GetPorTipo(ByVal Tipo As String) As DataTable

        Dim sql As New StringBuilder
        SelectTexto(sql)
        sql.AppendLine(" WHERE Tipo = '" & Replace(Tipo.ToString, "'", "''") & "'")

        Return Me.GetDataTable(sql.ToString)


    End Function

End Class
