''' <summary>
''' Looks up provinces by name. GetIdPorNombre runs a LIKE search through the overridden Buscar,
''' whose column passes the ColumnaBusqueda whitelist, and returns the id of the first row as text.
''' </summary>
Public Class Provincias
    Inherits Brivitia.Reglas.Provincias

    Public Function GetIdPorNombre(ByVal nombre As String) As String
        Dim pBusqueda As New Brivitia.Entidades.Buscar
        pBusqueda.Columna = Brivitia.Entidades.Provincia.Columnas.NombreProvincia.ToString
        pBusqueda.Valor = nombre
        Dim dt As DataTable = Buscar(pBusqueda)
        ' The match is partial, so a fragment such as "Rio" can hit several provinces and only the
        ' first returned row is used. No match throws.
        If dt.Rows.Count = 0 Then
            Throw New Exception("No se pudo encontrar una provincia con nombre de provincia " & nombre)
        End If
        Return dt.Rows(0).Item(Brivitia.Entidades.Provincia.Columnas.IdProvincia.ToString).ToString
    End Function

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim sql As New System.Text.StringBuilder("")

        ' This rewrites the Columna of the caller's Buscar object. ColumnaBusqueda accepts the
        ' name with or without the P. prefix either way.
        If entidad.Columna = "IdProvincia" Then entidad.Columna = "P." & entidad.Columna

        With sql
            .Append("SELECT")
            .Append("  P.IdProvincia")
            .Append(", P.NombreProvincia")
            .Append("  FROM Provincias P ")
            .Append("  WHERE ")
            .Append(ColumnaBusqueda(entidad.Columna))
            .Append(" LIKE '%")
            .Append(entidad.Valor.ToString.Replace("'", "''"))
            .Append("%'")
        End With
        Return Me.da.GetDataTable(sql.ToString)
    End Function

    Private Shared Function ColumnaBusqueda(ByVal columna As String) As String
        Dim permitidas As String() = {"IdProvincia", "NombreProvincia"}
        Dim nombre As String = If(columna, "").Trim
        If nombre.StartsWith("P.", StringComparison.OrdinalIgnoreCase) Then nombre = nombre.Substring(2)
        For Each c As String In permitidas
            If String.Equals(c, nombre, StringComparison.OrdinalIgnoreCase) Then Return "P." & c
        Next
        Throw New ArgumentException("Columna de búsqueda no válida: " & columna)
    End Function

End Class
