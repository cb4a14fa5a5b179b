Imports Brivitia.SqlServer
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports System.Text
Imports System.Data.Common
Imports Brivitia.SiCAP.Entidades
Imports System.Drawing
Imports Brivitia.SiCAP.Imagenes

''' <summary>
''' Stores and reads rows of TiposAccesosImagenes, each tying an image record to an access type with
''' a font color and an optional photo. Insert, update and delete build SQL text, run it with
''' Execute, then hand the same text to Sincroniza_I under the name "TipoAccesosImagenes". The read
''' queries share the column list and join from SelectTexto and append their own filter or order.
''' Photos are turned into bytes by ImagenHandler.Guardar, using a width, height and quality read
''' from the Parametros table, with built-in defaults when a parameter row is missing.
''' </summary>
Public Class TiposAccesosImagenes
    Inherits Comunes


#Region "Constructor"
    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub

#End Region

#Region "Base"

    ''' <summary>
    ''' IdTipoAccesoImagen is written unquoted as a number, while IdTipoAcceso and ColorFuente are
    ''' quoted with their single quotes doubled. Foto is not set here and is written later by
    ''' GrabarFoto.
    ''' </summary>
    Public Sub TipoAccesosImagenes_I(en As Brivitia.SiCAP.Entidades.TipoAccesoImagen)
        Dim sql As New StringBuilder("")
        sql.Length = 0

        With sql
            .AppendLine("INSERT INTO TiposAccesosImagenes ")
            .AppendLine("   (IdTipoAccesoImagen")
            .AppendLine("   ,IdTipoAcceso")
            .AppendLine("   ,ColorFuente")
            .AppendLine(")     VALUES(")
            .AppendFormat("           {0}", en.IdTipoAccesoImagen)
            .AppendFormat("           ,'{0}'", Replace(Convert.ToString(en.IdTipoAcceso), "'", "''"))
            .AppendFormat("     ,'{0}'", Replace(Convert.ToString(en.ColorFuente), "'", "''"))
            .AppendLine(")")

        End With

        Execute(sql.ToString)
        Sincroniza_I(sql.ToString, "TipoAccesosImagenes")
    End Sub

    ''' <summary>
    ''' Only IdTipoAcceso and ColorFuente change. Foto keeps its value, and the row is found by
    ''' IdTipoAccesoImagen.
    ''' </summary>
    Public Sub TipoAccesosImagenes_U(en As Brivitia.SiCAP.Entidades.TipoAccesoImagen)
        Dim sql As New StringBuilder("")
        sql.Length = 0

        With sql
            .AppendLine("UPDATE TiposAccesosImagenes ")
            .AppendFormat("  SET IdTipoAcceso = '{0}'", Replace(Convert.ToString(en.IdTipoAcceso), "'", "''"))
            .AppendFormat("     ,ColorFuente= '{0}'", Replace(Convert.ToString(en.ColorFuente), "'", "''"))
            .AppendFormat(" WHERE IdTipoAccesoImagen = {0}", en.IdTipoAccesoImagen)

        End With

        Execute(sql.ToString)
        Sincroniza_I(sql.ToString, "TipoAccesosImagenes")
    End Sub

    Public Sub TipoAccesosImagenes_D(IdTipoAccesoImagen As Integer)
        Dim sql As New StringBuilder("")
        With sql
            .AppendLine("DELETE FROM TiposAccesosImagenes ")
            .AppendLine(" WHERE IdTipoAccesoImagen = " & IdTipoAccesoImagen.ToString)
        End With

        Execute(sql.ToString)
        Sincroniza_I(sql.ToString, "TipoAccesosImagenes")

    End Sub

    ''' <summary>
    ''' The builder is cleared first, so callers can pass a new or reused one. Because of the INNER
    ''' JOIN, a row whose IdTipoAcceso has no match in TiposAccesos is never returned by GA, G1 or
    ''' Buscar.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT TAI.IdTipoAccesoImagen")
            .AppendLine("      ,TAI.IdTipoAcceso")
            .AppendLine("      ,TA.NombreTipoAcceso")
            .AppendLine("      ,TAI.Foto")
            .AppendLine("      ,TAI.ColorFuente")
            .AppendLine("      FROM TiposAccesosImagenes TAI")
            .AppendLine("      INNER JOIN TiposAccesos TA ON TA.IdTipoAcceso = TAI.IdTipoAcceso")

        End With

    End Sub

    Public Function TipoAccesosImagenes_GA() As DataTable
        Dim sql As New StringBuilder("")
        SelectTexto(sql)
        With sql
            .AppendLine(" ORDER BY TAI.IdTipoAccesoImagen")
        End With
        Return GetDataTable(sql.ToString)
    End Function

    Public Function TipoAccesosImagenes_G1(IdTipoAccesoImagen As Integer) As DataTable
        Dim sql As New StringBuilder("")
        SelectTexto(sql)
        With sql
            .AppendLine(" WHERE TAI.IdTipoAccesoImagen = " & IdTipoAccesoImagen.ToString)
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' NombreTipoAcceso belongs to the joined TiposAccesos table and takes the TA prefix. Every
    ''' other name goes on TAI. For example, "ColorFuente" and "ro" give WHERE TAI.[ColorFuente]
    ''' LIKE '%ro%', with any closing bracket in the name doubled.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable
        Dim prefijo As String = "TAI."
        If columna = "NombreTipoAcceso" Then
            prefijo = "TA."
        End If
        columna = prefijo & "[" & Replace(columna, "]", "]]") & "]"
        Dim sql As New StringBuilder("")
        SelectTexto(sql)
        With sql
            .AppendLine(" WHERE " & columna & " LIKE '%" & Replace(valor, "'", "''") & "%'")
        End With
        Return GetDataTable(sql.ToString)
    End Function

#Region "Fotos"

    Public Sub GrabarFoto(imagen As Image, IdTipoAccesoImagen As Integer)
        Dim sql As New StringBuilder

        If imagen IsNot Nothing Then
            Dim dicTam As Dictionary(Of String, Integer) = GetParametrosFoto()
            Dim handler = New ImagenHandler
            ' The three keys always exist, because GetParametrosFoto() adds each of them, falling
            ' back to 800, 600 and 70 when Parametros has no matching row.
            Dim imagenData As Byte() = handler.Guardar(imagen, New ImagenHandler.Size(dicTam("FOTOGUARDADOANCHO"), dicTam("FOTOGUARDADOALTO")), dicTam("PORCENTAJECALIDADFOTO"))
            With sql
                .AppendLine("UPDATE TiposAccesosImagenes SET Foto = @Foto ")
                .AppendFormat(" WHERE IdTipoAccesoImagen = {0}", IdTipoAccesoImagen)
            End With
            _da.Command.CommandText = sql.ToString
            _da.Command.CommandType = CommandType.Text

            Dim parametro As DbParameter = _da.Command.CreateParameter()
            parametro.ParameterName = "@Foto"
            parametro.DbType = DbType.Binary
            parametro.Size = imagenData.Length
            parametro.Value = imagenData
            _da.Command.Parameters.Add(parametro)
            _da.Command.Connection = _da.Connection
            _da.ExecuteNonQuery(_da.Command)
        Else

            With sql
                .AppendLine("UPDATE TiposAccesosImagenes SET Foto = NULL ")
                .AppendFormat(" WHERE IdTipoAccesoImagen = {0}", IdTipoAccesoImagen)
            End With
            Execute(sql.ToString)
        End If

    End Sub

    Public Function GetParametrosFoto() As Dictionary(Of String, Integer)

        Dim dic As New Dictionary(Of String, Integer)
        dic.Add("PORCENTAJECALIDADFOTO", GetParametrosFoto("PORCENTAJECALIDADFOTO", 70))
        dic.Add("FOTOGUARDADOANCHO", GetParametrosFoto("FOTOGUARDADOANCHO", 800))
        dic.Add("FOTOGUARDADOALTO", GetParametrosFoto("FOTOGUARDADOALTO", 600))

        Return dic

    End Function

    ''' <summary>
    ''' The id is uppercased and trimmed before the lookup, so " fotoguardadoancho" matches
    ''' FOTOGUARDADOANCHO. The first row's ValorParametro is converted with CInt. With no row,
    ''' porDefecto is returned.
    ''' </summary>
    Public Function GetParametrosFoto(idParametro As String, porDefecto As Integer) As Integer
        Dim sql As New StringBuilder("")

        With sql
            .Append("SELECT ValorParametro ")
            .Append(" FROM Parametros")
            .AppendFormat(" WHERE IdParametro = '{0}'", Replace(idParametro.ToUpper.Trim, "'", "''"))
        End With

        Dim dt As DataTable = GetDataTable(sql.ToString())

        If dt.Rows.Count > 0 Then
            Return CInt(dt.Rows(0).Item("ValorParametro"))
        Else
            Return porDefecto
        End If

    End Function

#End Region


#End Region

    ''' <summary>
    ''' Unlike SelectTexto, this returns every column without the join to TiposAccesos. IdTipoAcceso
    ''' is compared as quoted text.
    ''' </summary>
    Public Function GetImagenTipoAcceso(IdTipoAcceso As String) As DataTable
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("SELECT * ")
            .AppendLine("      FROM TiposAccesosImagenes ")
            .AppendLine("      WHERE IdTipoAcceso = '" & Replace(IdTipoAcceso, "'", "''") & "'")
        End With

        Return GetDataTable(SQL.ToString)
    End Function

End Class
