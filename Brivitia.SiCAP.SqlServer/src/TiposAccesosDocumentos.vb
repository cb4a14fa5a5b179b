Imports Brivitia.Datos
Imports System.Text

''' <summary>
''' Which control document types each access type requires, and whether each one is mandatory.
''' </summary>
Public Class TiposAccesosDocumentos
    Inherits Brivitia.SqlServer.Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub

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
            ' Boolean.ToString gives 'True' or 'False', and SQL Server converts either string to a
            ' bit.
            .AppendLine("  ,'" & Obligatorio.ToString & "'")
            .AppendLine(")")
        End With

        Execute(sql.ToString)

        ' Runs only after Execute returns, so a statement that failed is never passed on.
        ' Sincroniza_I receives the exact SQL text just run.
        Me.Sincroniza_I(sql.ToString, "TiposAccesosDocumentos")

    End Sub

    ''' <summary>
    ''' Deletes every document row of the access type, not a single one.
    ''' </summary>
    Public Sub TiposAccesosDocumentos_D(ByVal IdTipoAcceso As String)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("DELETE FROM TiposAccesosDocumentos ")
            .AppendLine(" WHERE IdTipoAcceso = '" & Replace(IdTipoAcceso, "'", "''") & "'")
        End With

        Execute(sql.ToString)

        ' Same order as the insert: the local delete runs first, then the same text goes to
        ' Sincroniza_I.
        Me.Sincroniza_I(sql.ToString, "TiposAccesosDocumentos")


    End Sub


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
            ' Document types with no row in TiposDocumentosControl are left out.
            .AppendLine(" INNER JOIN TiposDocumentosControl TDC ON TDC.IdTipoDocumentoControl = TAD.IdTipoDocumentoControl")
            .AppendLine(" WHERE TAD.IdTipoAcceso = '" & Replace(IdTipoAcceso, "'", "''") & "'")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    Public Function GetInfTiposAccesosDocumentos(ByVal IdTipoAcceso As String, ByVal IdTipoDocumentoControl As Integer) As DataTable

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("SELECT CD.TipoDocumento")
            .AppendLine("      ,CD.NroDocumento")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,M.IdMarca")
            .AppendLine("      ,M.NombreMarca")
            .AppendLine("      ,CD.DescuentoRecargoPorc1")
            .AppendLine("      ,CD.DescuentoRecargoPorc2")
            .AppendLine("      ,E.NombreEmpleado")
            .AppendLine("      ,C.Direccion")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("      ,P.NombreProvincia")
            .AppendLine("      ,C.Telefono")
            .AppendLine(" FROM ClientesDescuentosMarcas CD ")
            ' Inner joins keep only clients with a matching seller, locality and province. Any
            ' missing link drops the row.
            .AppendLine(" INNER JOIN Clientes C ON C.TipoDocumento = CD.tipodocumento ")
            .AppendLine("                      AND C.NroDocumento = CD.NroDocumento ")
            .AppendLine(" INNER JOIN Marcas M ON M.IdMarca = CD.IdMarca ")
            .AppendLine(" INNER JOIN Empleados E ON E.TipoDocEmpleado = c.TipoDocVendedor ")
            .AppendLine("                       AND E.NroDocEmpleado = C.NroDocVendedor ")
            .AppendLine(" INNER JOIN Localidades L ON L.IdLocalidad = C.IdLocalidad ")
            .AppendLine(" INNER JOIN Provincias  P ON P.IdProvincia = L.IdProvincia ")
            .AppendLine(" ORDER BY M.NombreMarca")
        End With

        Return Me.GetDataTable(sql.ToString)


    End Function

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
