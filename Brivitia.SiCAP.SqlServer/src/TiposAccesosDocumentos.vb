' Maintains the links between an access type and the control document types it uses, each link
' with an Obligatorio flag. Insert and delete pass their statement to Execute and then give the
' same SQL text and the table name to Sincroniza_I. The read methods join TiposDocumentosControl,
' and in one case TiposAccesos, to add names and Tipo. Two of them send the keys to Consultar as
' named parameters instead of embedding them in the text.
Imports Brivitia.Datos
Imports System.Text

Public Class TiposAccesosDocumentos
    Inherits Brivitia.SqlServer.Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub

    ''' <summary>
    ''' IdTipoAcceso is a string key and is written as a quoted literal. IdTipoDocumentoControl is
    ''' numeric and is written bare.
    ''' </summary>
    Public Sub TiposAccesosDocumentos_I(ByVal IdTipoAcceso As String, ByVal IdTipoDocumentoControl As Integer, ByVal Obligatorio As Boolean)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("INSERT INTO TiposAccesosDocumentos")
            .AppendLine("   (IdTipoAcceso")
            .AppendLine("   ,IdTipoDocumentoControl")
            .AppendLine("   ,Obligatorio")
            .AppendLine(" ) VALUES (")
            .AppendLine("   '" & Replace(IdTipoAcceso, "'", "''") & "'")
            .AppendLine("  ," & IdTipoDocumentoControl.ToString)
            ' Boolean.ToString produces the text True or False, which is placed inside quotes.
            .AppendLine("  ,'" & Obligatorio.ToString & "'")
            .AppendLine(")")
        End With

        Execute(sql.ToString)

        ' Sincroniza_I runs only after Execute returns, so if Execute throws, the sync call is
        ' never reached. Both calls receive identical text because sql is not changed between
        ' them.
        Me.Sincroniza_I(sql.ToString, "TiposAccesosDocumentos")

    End Sub

    ''' <summary>
    ''' Removes every document link of the access type at once, not a single pair. An access type
    ''' with no links affects zero rows.
    ''' </summary>
    Public Sub TiposAccesosDocumentos_D(ByVal IdTipoAcceso As String)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("DELETE FROM TiposAccesosDocumentos ")
            .AppendLine(" WHERE IdTipoAcceso = '" & Replace(IdTipoAcceso, "'", "''") & "'")
        End With

        Execute(sql.ToString)

        ' The delete text goes to the same Sincroniza_I member that the insert uses, with the same
        ' table name.
        Me.Sincroniza_I(sql.ToString, "TiposAccesosDocumentos")


    End Sub


    ''' <summary>
    ''' Lists every document linked to one access type. The inner join drops links whose
    ''' TiposDocumentosControl row is missing.
    ''' </summary>
    Public Function GetTiposAccesosDocumentos(ByVal IdTipoAcceso As String, ByVal Grilla As Boolean) As DataTable

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("SELECT TAD.IdTipoAcceso")
            .AppendLine("      ,TAD.IdTipoDocumentoControl")
            .AppendLine("      ,TDC.NombreTipoDocumentoControl")
            .AppendLine("      ,TDC.Tipo")
            .AppendLine("      ,TAD.Obligatorio")
            .AppendLine(" FROM TiposAccesosDocumentos TAD ")
            .AppendLine(" INNER JOIN TiposDocumentosControl TDC ON TDC.IdTipoDocumentoControl = TAD.IdTipoDocumentoControl")
            .AppendLine(" WHERE TAD.IdTipoAcceso = '" & Replace(IdTipoAcceso, "'", "''") & "'")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Returns the row for one access type and document pair, with both names. Because both joins
    ''' are inner joins, a missing TiposAccesos or TiposDocumentosControl row yields no row.
    ''' </summary>
    Public Function GetInfTiposAccesosDocumentos(ByVal IdTipoAcceso As String, ByVal IdTipoDocumentoControl As Integer) As DataTable

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("SELECT TAD.IdTipoAcceso")
            .AppendLine("      ,TA.NombreTipoAcceso")
            .AppendLine("      ,TAD.IdTipoDocumentoControl")
            .AppendLine("      ,TDC.NombreTipoDocumentoControl")
            .AppendLine("      ,TDC.Tipo")
            .AppendLine("      ,TAD.Obligatorio")
            .AppendLine(" FROM TiposAccesosDocumentos TAD ")
            .AppendLine(" INNER JOIN TiposAccesos TA ON TA.IdTipoAcceso = TAD.IdTipoAcceso")
            .AppendLine(" INNER JOIN TiposDocumentosControl TDC ON TDC.IdTipoDocumentoControl = TAD.IdTipoDocumentoControl")
            .AppendLine(" WHERE TAD.IdTipoAcceso = @idTipoAcceso")
            .AppendLine("   AND TAD.IdTipoDocumentoControl = @idTipoDocumentoControl")
        End With

        ' Consultar receives name and value pairs in the order @idTipoAcceso then
        ' @idTipoDocumentoControl, matching the placeholders in the WHERE clause.
        Return Consultar(_da, sql.ToString, "@idTipoAcceso", IdTipoAcceso, "@idTipoDocumentoControl", IdTipoDocumentoControl)


    End Function

    ''' <summary>
    ''' Uses the same filter as GetInfTiposAccesosDocumentos but skips the TiposAccesos join. It
    ''' therefore returns no NombreTipoAcceso and still finds the link when the access type row is
    ''' missing. Obligatorio comes before Tipo in the column order.
    ''' </summary>
    Public Function Get1(ByVal IdTipoAcceso As String, ByVal IdTipoDocumentoControl As Integer) As DataTable

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("SELECT TAD.IdTipoAcceso")
            .AppendLine("      ,TAD.IdTipoDocumentoControl")
            .AppendLine("      ,TDC.NombreTipoDocumentoControl")
            .AppendLine("      ,TAD.Obligatorio")
            .AppendLine("      ,TDC.Tipo")
            .AppendLine(" FROM TiposAccesosDocumentos TAD ")
            .AppendLine(" INNER JOIN TiposDocumentosControl TDC ON TDC.IdTipoDocumentoControl = TAD.IdTipoDocumentoControl")
            .AppendLine(" WHERE TAD.IdTipoAcceso = @idTipoAcceso")
            .AppendLine("   AND TAD.IdTipoDocumentoControl = @idTipoDocumentoControl")
        End With

        Return Consultar(_da, sql.ToString, "@idTipoAcceso", IdTipoAcceso, "@idTipoDocumentoControl", IdTipoDocumentoControl)


    End Function


End Class
