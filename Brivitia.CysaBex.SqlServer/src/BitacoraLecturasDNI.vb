' Builds and runs SQL text against the BitacoraLecturasDNI table, a log of scanned document
' barcodes, for insert, update, delete and reads by id, all rows or any one column. Each method
' assembles a statement in a StringBuilder and passes it to the inherited Execute, ExecuteScalar
' or GetDataTable of Comunes. Values are embedded in the statement as literals, not as parameters.
' All reads share the SELECT prefix from SelectTexto, which sets the BL alias their filters rely
' on. BitacoraLecturasDNI_G treats an id of 0 as no filter.
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Entidades

Public Class BitacoraLecturasDNI
    Inherits Comunes
    Public Sub New(da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts one row and returns the identity the database assigned to it, or 0 when the batch
    ''' yields nothing numeric. The key column is absent from the column list, so the database
    ''' generates it.
    ''' </summary>
    Public Function BitacoraLecturasDNI_I(idBitacoraLecturaDNI As Int64, _
                                           codigoBarraEscaneado As String, _
                                           lecturaExitosa As Boolean, _
                                           clienteEncontrado As Boolean, _
                                           encontradoUtilizando As String, _
                                           idCliente As Nullable(Of Int64), _
                                           codigoCliente As Nullable(Of Int64), _
                                           tipoDocCliente As String, _
                                           nroDocCliente As Nullable(Of Int64), _
                                           identificacionCred As String, _
                                           fechaBitacora As DateTime, _
                                           nombreDispositivo As String) As Int64
        Dim stb As New Text.StringBuilder

        With stb
            .AppendFormatLine("INSERT INTO  {0}  (", "BitacoraLecturasDNI")
            .AppendFormatLine("             {0} ", BitacoraLecturaDNI.Columnas.CodigoBarraEscaneado.ToString)
            .AppendFormatLine("           , {0} ", BitacoraLecturaDNI.Columnas.LecturaExitosa.ToString)
            .AppendFormatLine("           , {0} ", BitacoraLecturaDNI.Columnas.ClienteEncontrado.ToString)
            .AppendFormatLine("           , {0} ", BitacoraLecturaDNI.Columnas.EncontradoUtilizando.ToString)
            .AppendFormatLine("           , {0} ", BitacoraLecturaDNI.Columnas.IdCliente.ToString)
            .AppendFormatLine("           , {0} ", BitacoraLecturaDNI.Columnas.CodigoCliente.ToString)
            .AppendFormatLine("           , {0} ", BitacoraLecturaDNI.Columnas.Id_NumberDocPer.ToString)
            .AppendFormatLine("           , {0} ", BitacoraLecturaDNI.Columnas.NumberDocPer.ToString)
            .AppendFormatLine("           , {0} ", BitacoraLecturaDNI.Columnas.IdentificacionCred.ToString)
            .AppendFormatLine("           , {0} ", BitacoraLecturaDNI.Columnas.FechaBitacora.ToString)
            .AppendFormatLine("           , {0} ", BitacoraLecturaDNI.Columnas.NombreDispositivo.ToString)
            ' Values match the column list by position, so reordering one list without the other
            ' stores values in the wrong columns; for example tipoDocCliente, seventh below, lands
            ' in Id_NumberDocPer.
            .AppendFormatLine("           ) VALUES (")
            ' Text values are quoted here and their own quotes doubled, so O'Brien becomes
            ' 'O''Brien'; a Nothing argument is stored as an empty string, not NULL.
            .AppendFormatLine("            '{0}'", If(codigoBarraEscaneado, String.Empty).Replace("'", "''"))
            .AppendFormatLine("           , {0} ", GetStringFromBoolean(lecturaExitosa))
            .AppendFormatLine("           , {0} ", GetStringFromBoolean(clienteEncontrado))
            .AppendFormatLine("           ,'{0}'", If(encontradoUtilizando, String.Empty).Replace("'", "''"))
            .AppendFormatLine("           , {0} ", GetStringFromNumber(idCliente))
            .AppendFormatLine("           , {0} ", GetStringFromNumber(codigoCliente))
            .AppendFormatLine("           , {0} ", GetStringParaQueryConComillas(tipoDocCliente))
            .AppendFormatLine("           , {0} ", GetStringFromNumber(nroDocCliente))
            .AppendFormatLine("           , {0} ", GetStringParaQueryConComillas(identificacionCred))
            .AppendFormatLine("           ,'{0}'", ObtenerFecha(fechaBitacora, True, False))
            .AppendFormatLine("           ,'{0}'", If(nombreDispositivo, String.Empty).Replace("'", "''"))
            .AppendFormatLine("           )")
        End With
        ' Runs in the same batch so SCOPE_IDENTITY reports the identity this INSERT created in
        ' this scope, not one from a trigger or another session.
        stb.AppendLine("SELECT SCOPE_IDENTITY()")
        Dim valor As Object = MyBase.ExecuteScalar(stb.ToString)
        ' IsNumeric rejects a DBNull or empty result; the identity arrives as a decimal and is
        ' parsed through its text, so a decimal 42 becomes the Int64 42.
        If IsNumeric(valor) Then
            Return Int64.Parse(valor.ToString)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Overwrites every column of the row whose key equals idBitacoraLecturaDNI; a key with no row
    ''' makes the statement affect nothing.
    ''' </summary>
    Public Sub BitacoraLecturasDNI_U(idBitacoraLecturaDNI As Int64, _
                                           codigoBarraEscaneado As String, _
                                           lecturaExitosa As Boolean, _
                                           clienteEncontrado As Boolean, _
                                           encontradoUtilizando As String, _
                                           idCliente As Nullable(Of Int64), _
                                           codigoCliente As Nullable(Of Int64), _
                                           tipoDocCliente As String, _
                                           nroDocCliente As Nullable(Of Int64), _
                                           identificacionCred As String, _
                                           fechaBitacora As DateTime, _
                                           nombreDispositivo As String)
        Dim stb As New Text.StringBuilder
        With stb
            .AppendFormatLine("UPDATE {0}", "BitacoraLecturasDNI")
            .AppendFormatLine("   SET {0} = '{1}'", BitacoraLecturaDNI.Columnas.CodigoBarraEscaneado.ToString, If(codigoBarraEscaneado, String.Empty).Replace("'", "''"))
            .AppendFormatLine("     , {0} =  {1} ", BitacoraLecturaDNI.Columnas.LecturaExitosa.ToString, GetStringFromBoolean(lecturaExitosa))
            .AppendFormatLine("     , {0} =  {1} ", BitacoraLecturaDNI.Columnas.ClienteEncontrado.ToString, GetStringFromBoolean(clienteEncontrado))
            .AppendFormatLine("     , {0} = '{1}'", BitacoraLecturaDNI.Columnas.EncontradoUtilizando.ToString, If(encontradoUtilizando, String.Empty).Replace("'", "''"))
            .AppendFormatLine("     , {0} =  {1} ", BitacoraLecturaDNI.Columnas.IdCliente.ToString, GetStringFromNumber(idCliente))
            .AppendFormatLine("     , {0} =  {1} ", BitacoraLecturaDNI.Columnas.CodigoCliente.ToString, GetStringFromNumber(codigoCliente))
            ' Same column-to-argument pairing as the insert: tipoDocCliente fills Id_NumberDocPer
            ' and nroDocCliente fills NumberDocPer.
            .AppendFormatLine("     , {0} =  {1} ", BitacoraLecturaDNI.Columnas.Id_NumberDocPer.ToString, GetStringParaQueryConComillas(tipoDocCliente))
            .AppendFormatLine("     , {0} =  {1} ", BitacoraLecturaDNI.Columnas.NumberDocPer.ToString, GetStringFromNumber(nroDocCliente))
            .AppendFormatLine("     , {0} =  {1} ", BitacoraLecturaDNI.Columnas.IdentificacionCred.ToString, GetStringParaQueryConComillas(identificacionCred))
            .AppendFormatLine("     , {0} = '{1}'", BitacoraLecturaDNI.Columnas.FechaBitacora.ToString, ObtenerFecha(fechaBitacora, True, False))
            .AppendFormatLine("     , {0} = '{1}'", BitacoraLecturaDNI.Columnas.NombreDispositivo.ToString, If(nombreDispositivo, String.Empty).Replace("'", "''"))
            .AppendFormatLine(" WHERE {0} =  {1} ", BitacoraLecturaDNI.Columnas.IdBitacoraLecturaDNI.ToString, idBitacoraLecturaDNI)
        End With
        MyBase.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Removes the row with the given key; a key with no row affects nothing.
    ''' </summary>
    Public Sub BitacoraLecturasDNI_D(idBitacoraLecturaDNI As Long)
        Dim stb As New Text.StringBuilder
        With stb
            .AppendFormatLine("DELETE FROM {0} ", "BitacoraLecturasDNI")
            .AppendFormatLine(" WHERE {0} =  {1} ", BitacoraLecturaDNI.Columnas.IdBitacoraLecturaDNI.ToString, idBitacoraLecturaDNI)
        End With
        MyBase.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Writes only the shared SELECT and FROM clauses; callers append their WHERE afterwards and
    ''' must refer to columns through the BL alias.
    ''' </summary>
    Private Sub SelectTexto(stb As System.Text.StringBuilder)
        With stb
            .AppendFormatLine("SELECT BL.*")
            .AppendFormatLine("  FROM {0} AS BL", "BitacoraLecturasDNI")
        End With
    End Sub

    Public Function BitacoraLecturasDNI_GA() As DataTable
        Return BitacoraLecturasDNI_G(0)
    End Function

    Private Function BitacoraLecturasDNI_G(idBitacoraLecturaDNI As Int64) As DataTable
        Dim stb As New Text.StringBuilder

        With stb
            Me.SelectTexto(stb)
            ' WHERE 1 = 1 lets the optional condition below begin with AND whether or not it is
            ' added.
            .AppendLine(" WHERE 1 = 1")
            ' Zero skips the filter, so BitacoraLecturasDNI_G1(0) returns the whole table rather
            ' than an empty result.
            If idBitacoraLecturaDNI <> 0 Then
                .AppendFormatLine("   AND  BL.{0} =  {1} ", BitacoraLecturaDNI.Columnas.IdBitacoraLecturaDNI.ToString, idBitacoraLecturaDNI)
            End If
        End With

        Return GetDataTable(stb.ToString)
    End Function

    Public Function BitacoraLecturasDNI_G1(idBitacoraLecturaDNI As Int64) As DataTable
        Return BitacoraLecturasDNI_G(idBitacoraLecturaDNI)
    End Function

    Public Function Buscar(columna As String, valor As String) As DataTable
        ' The name is bracket-quoted with closing brackets doubled, so Nombre]X becomes
        ' BL.[Nombre]]X]; a Nothing name gives BL.[].
        columna = "BL.[" & If(columna, String.Empty).Replace("]", "]]") & "]"
        Dim stb As New Text.StringBuilder
        With stb
            Me.SelectTexto(stb)
            ' The inherited FormatoBuscar receives the bracketed column as {0} and the value,
            ' quotes doubled, as {1}; it decides how they are compared.
            .AppendFormatLine(FormatoBuscar, columna, If(valor, String.Empty).Replace("'", "''"))
        End With
        Return GetDataTable(stb.ToString)
    End Function
End Class
