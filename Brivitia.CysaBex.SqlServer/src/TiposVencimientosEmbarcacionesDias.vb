Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Entidades

Public Class TiposVencimientosEmbarcacionesDias
    Inherits Comunes

#Region "Constructores"
    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "ABM"

    ''' <summary>
    ''' Only the month and day of diaMes are kept. The year is replaced by 1920, so 15 March of any
    ''' year is stored as the same value. Because 1920 is a leap year, 29 February is accepted.
    ''' </summary>
    Public Sub TiposVencimientosEmbarcacionesDias_I(idTipoVencimientoEmbarcacion As Integer, diaMes As Date)
        Dim Query As New StringBuilder
        With Query
            .AppendFormatLine("INSERT INTO {0}", TipoVencimientoEmbarcacionDia.NombreTabla)
            .AppendFormatLine("    ({0}", TipoVencimientoEmbarcacionDia.Columnas.IdTipoVencimientoEmbarcacion.ToString)
            .AppendFormatLine("    ,{0}", TipoVencimientoEmbarcacionDia.Columnas.DiaMes.ToString)
            .AppendFormatLine(" ) VALUES (")
            .AppendFormatLine("     {0} ", idTipoVencimientoEmbarcacion)
            .AppendFormatLine("   ,'{0}'", Comunes.ObtenerFecha(New Date(1920, diaMes.Month, diaMes.Day), False, False))
            .AppendLine(" )")
        End With
        Execute(Query.ToString)
    End Sub

    Public Sub TiposVencimientosEmbarcacionesDias_U(idTipoVencimientoEmbarcacion As Integer, diaMes As Date)
        Dim Query As New StringBuilder
        With Query
            .AppendFormatLine("UPDATE {0}", TipoVencimientoEmbarcacionDia.NombreTabla)
            ' The WHERE clause matches only on the type id, so the new day is written to every row
            ' of that type, not to a single day.
            .AppendFormatLine("   SET {0} = '{1}'", TipoVencimientoEmbarcacionDia.Columnas.DiaMes.ToString, Comunes.ObtenerFecha(New Date(1920, diaMes.Month, diaMes.Day), False, False))
            .AppendFormatLine(" WHERE {0} =  {1} ", TipoVencimientoEmbarcacionDia.Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
        End With
        Execute(Query.ToString)
    End Sub

    ''' <summary>
    ''' If diaMes is Nothing, only the type filter applies and every day of that type is deleted.
    ''' With a value, just the matching normalized day is removed.
    ''' </summary>
    Public Sub TiposVencimientosEmbarcacionesDias_D(idTipoVencimientoEmbarcacion As Integer, diaMes As Nullable(Of Date))
        Dim Query As New StringBuilder
        With Query
            .AppendFormatLine("DELETE FROM {0}", TipoVencimientoEmbarcacionDia.NombreTabla)
            .AppendFormatLine(" WHERE {0} = {1}", TipoVencimientoEmbarcacionDia.Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
            If diaMes.HasValue Then
                .AppendFormatLine("   AND {0} = '{1}'", TipoVencimientoEmbarcacionDia.Columnas.DiaMes.ToString, Comunes.ObtenerFecha(New Date(1920, diaMes.Value.Month, diaMes.Value.Day), False, False))
            End If
        End With
        Execute(Query.ToString)
    End Sub

#End Region

#Region "SELECT"
    ''' <summary>
    ''' Appends the SELECT without clearing the builder, so it must be the first thing written into
    ''' a new builder, as every caller here does.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)
        With stb
            .AppendLine("SELECT TD.*")
            .AppendLine("  FROM TiposVencimientosEmbarcacionesDias TD")
        End With
    End Sub
#End Region

#Region "GET"

    ''' <summary>
    ''' "WHERE 1 = 1" lets each optional filter start with AND. An id of 0 or less skips the type
    ''' filter, and a Nothing date skips the day filter, so (0, Nothing) returns every row sorted by
    ''' day.
    ''' </summary>
    Private Function TiposVencimientosEmbarcacionesDias_G(idTipoVencimientoEmbarcacion As Integer, diaMes As Nullable(Of Date)) As DataTable
        Dim Query As New StringBuilder
        With Query
            Me.SelectTexto(Query)
            .AppendLine(" WHERE 1 = 1")
            If idTipoVencimientoEmbarcacion > 0 Then
                .AppendFormatLine("   AND TD.{0} = {1}", TipoVencimientoEmbarcacionDia.Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
            End If
            If diaMes.HasValue Then
                .AppendFormatLine("   AND TD.{0} = '{1}'", TipoVencimientoEmbarcacionDia.Columnas.DiaMes.ToString, Comunes.ObtenerFecha(New Date(1920, diaMes.Value.Month, diaMes.Value.Day), False, False))
            End If
            .AppendFormatLine("  ORDER BY TD.{0}", TipoVencimientoEmbarcacionDia.Columnas.DiaMes.ToString)
        End With
        Return Me.GetDataTable(Query.ToString)
    End Function

    Public Function TiposVencimientosEmbarcacionesDias_GA() As DataTable
        Return Me.TiposVencimientosEmbarcacionesDias_G(0, Nothing)
    End Function

    Public Function TiposVencimientosEmbarcacionesDias_GA(ByVal idTipoVencimientoEmbarcacion As Integer) As DataTable
        Return Me.TiposVencimientosEmbarcacionesDias_G(idTipoVencimientoEmbarcacion, Nothing)
    End Function

    ''' <summary>
    ''' Filters on both arguments, normalizing the date to the fixed year. Passing 0 as the id
    ''' filters by day across all types.
    ''' </summary>
    Public Function TiposVencimientosEmbarcacionesDias_G1(ByVal idTipoVencimientoEmbarcacion As Integer, ByVal diaMes As Nullable(Of Date)) As DataTable
        Return TiposVencimientosEmbarcacionesDias_G(idTipoVencimientoEmbarcacion, diaMes)
    End Function

    Public Function Buscar(columna As String, valor As String) As DataTable
        ' The column is qualified with the TD alias from SelectTexto.
        columna = "TD." & columna
        Dim Query As New StringBuilder
        With Query
            Me.SelectTexto(Query)
            ' FormatoBuscar receives the qualified column as its first argument and the value,
            ' with apostrophes doubled, as its second.
            .AppendFormatLine(Comunes.FormatoBuscar, columna, valor.Replace("'", "''"))
        End With
        Return GetDataTable(Query.ToString)
    End Function

    ''' <summary>
    ''' Each boat in Embarcaciones is paired with each (type, date) from the list through a CROSS
    ''' JOIN. For example, 2 list entries and 3 boats yield 6 candidate rows.
    ''' </summary>
    Public Sub AgregarFechasAEmbarcaciones(dias As List(Of TipoVencimientoEmbarcacionDia))
        Dim Query As New StringBuilder
        With Query
            .AppendFormatLine("MERGE INTO EmbarcacionesVencimientos AS DEST USING (")
            .AppendFormatLine("      SELECT E.IdEmbarcacion, F.IdTipoVencimientoEmbarcacion, F.FechaVencimiento, 'False' Pagado")
            .AppendFormatLine("        FROM Embarcaciones E")
            .AppendFormatLine("       CROSS JOIN (")

            Dim PrimerRegistro As Boolean = True
            For Each d As Entidades.TipoVencimientoEmbarcacionDia In dias
                ' UNION is placed between consecutive one-row SELECTs, so the first entry has no
                ' leading UNION. Repeated entries collapse into one row.
                If Not PrimerRegistro Then
                    .AppendFormatLine("                   UNION")
                End If
                .AppendFormatLine("                   SELECT {0} IdTipoVencimientoEmbarcacion, CONVERT(DATE,'{1}') FechaVencimiento",
                                  d.IdTipoVencimientoEmbarcacion,
                                  ObtenerFecha(d.DiaMes, False, False))
                PrimerRegistro = False
            Next

            .AppendFormatLine("       ) F) AS ORIG")
            ' A row counts as existing when the boat, type and due date all match. Only missing
            ' combinations are inserted, with Pagado set to 'False', so running this again adds
            ' nothing that is already present.
            .AppendFormatLine("     ON DEST.IdEmbarcacion = ORIG.IdEmbarcacion AND DEST.IdTipoVencimientoEmbarcacion = ORIG.IdTipoVencimientoEmbarcacion AND DEST.FechaVencimiento = ORIG.FechaVencimiento")
            .AppendFormatLine("    WHEN NOT MATCHED THEN ")
            .AppendFormatLine("        INSERT (IdEmbarcacion, IdTipoVencimientoEmbarcacion, FechaVencimiento, Pagado) VALUES (ORIG.IdEmbarcacion, ORIG.IdTipoVencimientoEmbarcacion, ORIG.FechaVencimiento, ORIG.Pagado)")
            ' The semicolon terminates the MERGE statement, which SQL Server requires.
            .AppendFormatLine(";")

        End With
        Execute(Query.ToString)
    End Sub

#End Region

End Class
