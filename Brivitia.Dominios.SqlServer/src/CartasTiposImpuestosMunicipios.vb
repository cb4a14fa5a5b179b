Imports Brivitia.Datos
Imports System.Text

''' <summary>
''' Builds SQL text by concatenation for letter templates stored per letter, municipality and tax
''' type. The three ids together select a row in the update, the delete and the single read. Text
''' values go through EscaparComillas first. All reads share SelectTexto, which adds the tax type
''' and locality names.
''' </summary>
Public Class CartasTiposImpuestosMunicipios
    Inherits Comunes

    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value stays inside its '...' literal, e.g. d'Agua becomes
    ''' d''Agua. Nothing is returned as Nothing, and AppendFormat writes a null argument as empty
    ''' text. A Nothing field is therefore stored as '' rather than NULL.
    ''' </summary>
    Private Function EscaparComillas(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Here proximaCarta is written as given, 0 included, while the update writes 0 as NULL.
    ''' </summary>
    Public Sub CartasTiposImpuestosMunicipios_I( _
                                                ByVal idCarta As Integer, _
                                                ByVal IdMunicipio As Integer, _
                                                ByVal IdTipoImpuesto As Integer, _
                                                ByVal nombreCarta As String, _
                                                ByVal diasDefault As Integer, _
                                                ByVal proximaCarta As Integer, _
                                                 ByVal Encabezado As String, _
                                                ByVal LabelDeudor As String, _
                                                ByVal LabelDomicilioDeudor As String, _
                                                ByVal LabelLocalidadDeudor As String, _
                                                ByVal LabelNomCatastral As String, _
                                                ByVal texto As String, _
                                                ByVal textoRTF As String, _
                                                ByVal TipoCuentaDescripcion As String, _
                                                ByVal texto2 As String, _
                                                ByVal Texto2RTF As String, _
                                                ByVal firma As String, _
                                                ByVal LugaresCobro As String, _
                                                ByVal PiePagina As String, _
                                                ByVal MiraAnoEnCurso As Boolean, _
                                                ByVal EsHTML As Boolean, _
                                                ByVal NumeroCuenta As String, _
                                                ByVal UbicacionCuenta As String, _
                                                ByVal LocalidadCuenta As String, _
                                                ByVal Recuadro As String, _
                                                ByVal MuestraLogoSIAP As Boolean, _
                                                ByVal MuestraLogoMunicipio As Boolean)
        Dim sql As New StringBuilder("")
        With sql
            .Append("INSERT INTO CartasTiposImpuestosMunicipios")
            .Append("           (IdCarta")
            .Append("           ,IdMunicipio")
            .Append("           ,IdTipoImpuesto")
            .Append("           ,NombreCarta")
            .Append("           ,DiasDefault")
            .Append("           ,ProximaCarta")
            .Append("           ,Encabezado")
            .Append("           ,LabelDeudor")
            .Append("           ,LabelDomicilioDeudor")
            .Append("           ,LabelLocalidadDeudor")
            .Append("           ,LabelNomCatastral")
            .Append("           ,Texto")
            .Append("           ,TextoRTF")
            .Append("           ,TipoCuentaDescripcion")
            .Append("           ,Texto2")
            .Append("           ,Texto2RTF")
            .Append("           ,Firma")
            .Append("           ,LugaresCobro")
            .Append("           ,PiePagina")
            .Append("           ,MiraAnoEnCurso")
            .Append("           ,EsHTML")
            .Append("           ,NumeroCuenta")
            .Append("           ,UbicacionCuenta")
            .Append("           ,LocalidadCuenta")
            .Append("           ,Recuadro")
            .Append("           ,MuestraLogoSIAP")
            .Append("           ,MuestraLogoMunicipio")
            .Append(" ) VALUES (")
            .AppendFormat("           {0}", idCarta)
            .AppendFormat("           ,{0}", IdMunicipio)
            .AppendFormat("           ,{0}", IdTipoImpuesto)
            .AppendFormat("           ,'{0}'", EscaparComillas(nombreCarta))
            .AppendFormat("           ,{0}", diasDefault)
            .AppendFormat("           ,{0}", proximaCarta)
            .AppendFormat("           ,'{0}'", EscaparComillas(Encabezado))
            .AppendFormat("           ,'{0}'", EscaparComillas(LabelDeudor))
            .AppendFormat("           ,'{0}'", EscaparComillas(LabelDomicilioDeudor))
            .AppendFormat("           ,'{0}'", EscaparComillas(LabelLocalidadDeudor))
            .AppendFormat("           ,'{0}'", EscaparComillas(LabelNomCatastral))
            .AppendFormat("           ,'{0}'", EscaparComillas(texto))
            ' Only the two RTF columns turn Nothing or "" into NULL; the other text columns
            ' receive ''.
            If Not String.IsNullOrEmpty(textoRTF) Then
                .AppendFormat("           ,'{0}'", saveRTF(textoRTF))
            Else
                .AppendFormat("           ,NULL")
            End If
            .AppendFormat("           ,'{0}'", EscaparComillas(TipoCuentaDescripcion))
            .AppendFormat("           ,'{0}'", EscaparComillas(texto2))
            If Not String.IsNullOrEmpty(Texto2RTF) Then
                .AppendFormat("           ,'{0}'", saveRTF(Texto2RTF))
            Else
                .AppendFormat("           ,NULL")
            End If
            .AppendFormat("           ,'{0}'", EscaparComillas(firma))
            .AppendFormat("           ,'{0}'", EscaparComillas(LugaresCobro))
            .AppendFormat("           ,'{0}'", EscaparComillas(PiePagina))
            ' Booleans are written as the quoted text 'True' or 'False', which SQL Server can
            ' convert to a bit value.
            .AppendFormat("           ,'{0}'", MiraAnoEnCurso)
            .AppendFormat("           ,'{0}'", EsHTML)
            .AppendFormat("           ,'{0}'", EscaparComillas(NumeroCuenta))
            .AppendFormat("           ,'{0}'", EscaparComillas(UbicacionCuenta))
            .AppendFormat("           ,'{0}'", EscaparComillas(LocalidadCuenta))
            .AppendFormat("           ,'{0}'", EscaparComillas(Recuadro))
            .AppendFormat("           ,'{0}'", MuestraLogoSIAP)
            .AppendFormat("           ,'{0}'", MuestraLogoMunicipio)
            .Append(" ) ")
        End With
        Me.Execute(sql.ToString)
    End Sub

    ''' <summary>
    ''' Overwrites every non-key field of the row matching all three ids. The keys themselves are
    ''' never changed here, so moving a template to another letter, municipality or tax type takes a
    ''' delete and an insert.
    ''' </summary>
    Public Sub CartasTiposImpuestosMunicipios_U( _
                                                ByVal idCarta As Integer, _
                                                ByVal IdMunicipio As Integer, _
                                                ByVal IdTipoImpuesto As Integer, _
                                                ByVal nombreCarta As String, _
                                                ByVal diasDefault As Integer, _
                                                ByVal proximaCarta As Integer, _
                                                ByVal Encabezado As String, _
                                                ByVal LabelDeudor As String, _
                                                ByVal LabelDomicilioDeudor As String, _
                                                ByVal LabelLocalidadDeudor As String, _
                                                ByVal LabelNomCatastral As String, _
                                                ByVal texto As String, _
                                                ByVal textoRTF As String, _
                                                ByVal TipoCuentaDescripcion As String, _
                                                ByVal texto2 As String, _
                                                ByVal Texto2RTF As String, _
                                                ByVal firma As String, _
                                                ByVal LugaresCobro As String, _
                                                ByVal PiePagina As String, _
                                                ByVal MiraAnoEnCurso As Boolean, _
                                                ByVal EsHTML As Boolean, _
                                                ByVal NumeroCuenta As String, _
                                                ByVal UbicacionCuenta As String, _
                                                ByVal LocalidadCuenta As String, _
                                                ByVal Recuadro As String, _
                                                ByVal MuestraLogoSIAP As Boolean, _
                                                ByVal MuestraLogoMunicipio As Boolean)
        Dim sql As New StringBuilder("")
        With sql
            .Append("UPDATE CartasTiposImpuestosMunicipios")
            .Append("   SET ")
            .AppendFormat("      NombreCarta = '{0}'", EscaparComillas(nombreCarta))
            .AppendFormat("      ,DiasDefault = {0}", diasDefault)
            ' Zero is stored as NULL, meaning no next letter.
            If proximaCarta = 0 Then
                .Append("      ,ProximaCarta = NULL")
            Else
                .AppendFormat("      ,ProximaCarta = {0}", proximaCarta)
            End If
            .AppendFormat("      ,Encabezado = '{0}'", EscaparComillas(Encabezado))
            .AppendFormat("      ,LabelDeudor = '{0}'", EscaparComillas(LabelDeudor))
            .AppendFormat("      ,LabelDomicilioDeudor = '{0}'", EscaparComillas(LabelDomicilioDeudor))
            .AppendFormat("      ,LabelLocalidadDeudor = '{0}'", EscaparComillas(LabelLocalidadDeudor))
            .AppendFormat("      ,LabelNomCatastral = '{0}'", EscaparComillas(LabelNomCatastral))
            .AppendFormat("      ,Texto = '{0}'", EscaparComillas(texto))
            If Not String.IsNullOrEmpty(textoRTF) Then
                .AppendFormat("      ,TextoRTF = '{0}'", saveRTF(textoRTF))
            Else
                .AppendFormat("      ,TextoRTF = NULL")
            End If
            .AppendFormat("      ,TipoCuentaDescripcion = '{0}'", EscaparComillas(TipoCuentaDescripcion))
            .AppendFormat("      ,Texto2 = '{0}'", EscaparComillas(texto2))
            If Not String.IsNullOrEmpty(Texto2RTF) Then
                .AppendFormat("      ,Texto2RTF = '{0}'", saveRTF(Texto2RTF))
            Else
                .AppendFormat("      ,Texto2RTF = NULL")
            End If
            .AppendFormat("      ,Firma = '{0}'", EscaparComillas(firma))
            .AppendFormat("      ,LugaresCobro = '{0}'", EscaparComillas(LugaresCobro))
            .AppendFormat("      ,PiePagina = '{0}'", EscaparComillas(PiePagina))
            .AppendFormat("      ,MiraAnoEnCurso = '{0}'", MiraAnoEnCurso)
            .AppendFormat("      ,EsHTML = '{0}'", EsHTML)
            .AppendFormat("      ,NumeroCuenta = '{0}'", EscaparComillas(NumeroCuenta))
            .AppendFormat("      ,UbicacionCuenta = '{0}'", EscaparComillas(UbicacionCuenta))
            .AppendFormat("      ,LocalidadCuenta = '{0}'", EscaparComillas(LocalidadCuenta))
            .AppendFormat("      ,Recuadro = '{0}'", EscaparComillas(Recuadro))
            .AppendFormat("      ,MuestraLogoSIAP = '{0}'", MuestraLogoSIAP)
            .AppendFormat("      ,MuestraLogoMunicipio = '{0}'", MuestraLogoMunicipio)
            ' All three ids must match, so a template is identified only by the combination of
            ' letter, tax type and municipality.
            .AppendFormat(" WHERE IdCarta = {0}", idCarta)
            .AppendFormat(" AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat(" AND IdMunicipio = {0}", IdMunicipio)
        End With
        Me.Execute(sql.ToString)
    End Sub

    'Duplica ' para la consulta SQL
    Private Function saveRTF(ByVal texto As String) As String
        saveRTF = EscaparComillas(texto)
    End Function

    ''' <summary>
    ''' Deletes the one template identified by all three ids; templates of other municipalities or
    ''' tax types keep the same idCarta.
    ''' </summary>
    Public Sub CartasTiposImpuestosMunicipios_D(ByVal idCarta As Integer, ByVal IdMunicipio As Integer, ByVal IdTipoImpuesto As Integer)
        Dim sql As New StringBuilder("")
        With sql
            .Append("DELETE FROM CartasTiposImpuestosMunicipios")
            .AppendFormat(" WHERE IdCarta = {0}", idCarta)
            .AppendFormat(" AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat(" AND IdMunicipio = {0}", IdMunicipio)
        End With
        Me.Execute(sql.ToString)
    End Sub

    ''' <summary>
    ''' Each line ends with a line break, and that is what separates a caller's WHERE, written with
    ''' no leading space, from the last join. The inner joins drop templates whose tax type,
    ''' municipality or municipality's locality is missing, so no read here returns them.
    ''' NombreTipoImpuesto and NombreLocalidad come next to C.*.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .AppendLine("select C.*, TI.NombreTipoImpuesto, L.NombreLocalidad  from CartasTiposImpuestosMunicipios C")
            .AppendLine(" INNER JOIN TiposImpuestos TI ON TI.IdTipoImpuesto = C.IdTipoImpuesto")
            .AppendLine(" INNER JOIN Municipios M ON M.IdMunicipio = C.IdMunicipio")
            .AppendLine(" INNER JOIN Localidades L ON L.IdLocalidad = M.IdLocalidad")
        End With
    End Sub

    ''' <summary>
    ''' Returns every template, grouped by tax type, then municipality, then letter id.
    ''' </summary>
    Public Function CartasTiposImpuestosMunicipios_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            Me.SelectTexto(stb)
            .Append("  ORDER BY  C.IdTipoImpuesto, C.IdMunicipio, C.IdCarta")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Orden only chooses a fixed clause and never reaches the SQL. "Nombre" sorts by letter name,
    ''' and any other value, Nothing included, sorts by IdCarta.
    ''' </summary>
    Public Function CartasTiposImpuestosMunicipios_GxTipo(ByVal IdMunicipio As Integer, ByVal IdTipoImpuesto As Integer, ByVal Orden As String) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            Me.SelectTexto(stb)
            .AppendFormat("WHERE C.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat(" AND C.IdMunicipio = {0}", IdMunicipio)
            If Orden = "Nombre" Then
                .AppendLine("  ORDER BY C.NombreCarta")
            Else
                .AppendLine("  ORDER BY C.IdCarta")
            End If
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns an empty table when no row matches all three ids.
    ''' </summary>
    Public Function CartasTiposImpuestosMunicipios_G1(ByVal idCarta As Integer, ByVal IdMunicipio As Integer, ByVal IdTipoImpuesto As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            Me.SelectTexto(stb)
            .AppendFormat("WHERE C.IdCarta = {0}", idCarta)
            .AppendFormat(" AND C.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat(" AND C.IdMunicipio = {0}", IdMunicipio)

        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Columna must not be Nothing, since calling Replace on it would throw. The name is bracketed
    ''' with any ] doubled, e.g. a]b becomes C.[a]]b]. The C prefix means only this table's own
    ''' columns can be searched, not the joined names. In valor, quotes are doubled but % and _
    ''' still act as wildcards. A Nothing valor appends no text, giving LIKE '%%', which matches
    ''' every non-null value.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = "C.[" & columna.Replace("]", "]]") & "]"
        Dim stb As New System.Text.StringBuilder("")
        With stb
            Me.SelectTexto(stb)
            .Append("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(EscaparComillas(valor))
            .Append("%'")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

End Class
