' Builds and runs SQL text for the AdicionalesCamas table, which pairs a cama with an additional
' liquidation charge that carries a Monto and a Cantidad. Each public overload either unpacks an
' AdicionalCama entity or fills missing keys with Nothing. It then hands off to one worker that
' appends SQL to a StringBuilder and passes it to the inherited Execute or GetDataTable. All reads
' share SelectTexto, which clears the builder and writes the SELECT and FROM, so WHERE and ORDER
' BY text must be appended after it. Values are formatted straight into the SQL text, with
' decimals in invariant culture.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Datos

Public Class AdicionalesCamas
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructor"
    ''' <summary>
    ''' The DataAccess is handed to the Comunes base; every statement here runs through the
    ''' inherited Execute or GetDataTable.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "Insert"

    ''' <summary>
    ''' Inserts one row from an entity by forwarding its four fields to the value overload below.
    ''' </summary>
    Public Sub AdicionalesCamas_I(ByVal en As AdicionalCama)

        AdicionalesCamas_I(en.IdAdicionalLiquidacion, en.IdCama,
                              en.Monto, en.Cantidad)

    End Sub

    ''' <summary>
    ''' Writes a single INSERT whose column list has the fixed order IdAdicionalLiquidacion, IdCama,
    ''' Monto, Cantidad, and the VALUES list must follow the same order; for example (4, 17, 150.5,
    ''' 2) gives VALUES (4, 17, 150.5, 2).
    ''' </summary>
    Public Sub AdicionalesCamas_I(ByVal idAdicionalLiquidacion As Integer, ByVal idCama As Long,
                                        ByVal monto As Decimal, ByVal cantidad As Decimal)

        Dim stb As New Text.StringBuilder("")

        With stb
            .AppendLine("INSERT INTO AdicionalesCamas")
            ' Column names come from the ToString text of the Columnas members, so renaming a
            ' member changes the SQL column name.
            .AppendFormat("        ({0}, {1}, {2}, {3}) ", AdicionalCama.Columnas.IdAdicionalLiquidacion.ToString _
                                                         , AdicionalCama.Columnas.IdCama.ToString _
                                                         , AdicionalCama.Columnas.Monto.ToString _
                                                         , AdicionalCama.Columnas.Cantidad.ToString).AppendLine()
            ' InvariantCulture prints decimals with a dot whatever the thread culture; under a
            ' comma culture 150.5 would print as 150,5, which SQL Server reads as two values,
            ' breaking the column count.
            .AppendFormat(Globalization.CultureInfo.InvariantCulture, " VALUES ({0}, {1}, {2}, {3}) ", idAdicionalLiquidacion _
                                                         , idCama _
                                                         , monto _
                                                         , cantidad).AppendLine()
        End With

        Execute(stb.ToString)

    End Sub

#End Region

#Region "Update"
    ''' <summary>
    ''' Updates the row keyed by the entity's IdAdicionalLiquidacion and IdCama; the entity values
    ''' widen to the nullable parameters.
    ''' </summary>
    Public Sub AdicionalesCamas_U(ByVal en As AdicionalCama)

        AdicionalesCamas_U(en.IdAdicionalLiquidacion, en.IdCama,
                                en.Monto, en.Cantidad)

    End Sub

    ''' <summary>
    ''' Monto is always set, while Cantidad is set only when it has a value. Each key left as
    ''' Nothing drops its condition from the WHERE, so with both keys Nothing every row in the table
    ''' gets the new Monto.
    ''' </summary>
    Public Sub AdicionalesCamas_U(ByVal idAdicionalLiquidacion As Integer?, ByVal idCama As Long?,
                                             ByVal monto As Decimal, ByVal cantidad As Decimal?)

        Dim stb As New Text.StringBuilder("")

        With stb
            .Length = 0

            .AppendLine("UPDATE AdicionalesCamas")

            .AppendFormat(Globalization.CultureInfo.InvariantCulture, "   SET {0} = {1}", AdicionalCama.Columnas.Monto.ToString _
                                            , monto).AppendLine()
            If cantidad.HasValue Then
                .AppendFormat(Globalization.CultureInfo.InvariantCulture, "     , {0} = {1}", AdicionalCama.Columnas.Cantidad.ToString _
                                                , cantidad.Value).AppendLine()

            End If

            ' WHERE 1 = 1 lets each optional condition start with AND whether or not an earlier
            ' one was added.
            .AppendFormat(" WHERE  1  =  1 ").AppendLine()
            If idAdicionalLiquidacion.HasValue Then
                .AppendFormat("   AND {0} = {1}", AdicionalCama.Columnas.IdAdicionalLiquidacion.ToString _
                                                , idAdicionalLiquidacion).AppendLine()
            End If

            If idCama.HasValue Then
                .AppendFormat("   AND {0} = {1}", AdicionalCama.Columnas.IdCama.ToString _
                                                , idCama).AppendLine()
            End If

        End With

        Execute(stb.ToString)

    End Sub
    ''' <summary>
    ''' Sets Monto on every row of one additional charge across all camas and leaves Cantidad
    ''' untouched, because idCama and cantidad go through as Nothing; for example (4, 200) yields a
    ''' SET for Monto only and a single AND condition on additional id 4.
    ''' </summary>
    Public Sub AdicionalesCamas_U(ByVal IdAdicionalLiquidacion As Integer, ByVal Monto As Decimal)
        AdicionalesCamas_U(IdAdicionalLiquidacion, Nothing, _
                         Monto, Nothing)
    End Sub

#End Region

#Region "Delete"
    ''' <summary>
    ''' Deletes the row matching both keys of the entity.
    ''' </summary>
    Public Sub AdicionalesCamas_D(ByVal en As AdicionalCama)

        AdicionalesCamas_D(en.IdAdicionalLiquidacion, en.IdCama)

    End Sub

    ''' <summary>
    ''' Passes no keys, so the statement is just DELETE FROM AdicionalesCamas WHERE 1 = 1 and it
    ''' removes every row of the table.
    ''' </summary>
    Public Sub AdicionalesCamas_D()

        AdicionalesCamas_D(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Each key that has a value adds one AND condition; with only idCama given, rows for that cama
    ''' are deleted for every additional.
    ''' </summary>
    Private Sub AdicionalesCamas_D(ByVal idAdicionalLiquidacion As Integer?, ByVal idCama As Long?)

        Dim stb As New Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("DELETE FROM AdicionalesCamas WHERE 1 = 1")

            If idAdicionalLiquidacion.HasValue Then
                .AppendFormat(" AND {0} = {1}", AdicionalCama.Columnas.IdAdicionalLiquidacion.ToString _
                                              , idAdicionalLiquidacion.Value)
            End If

            If idCama.HasValue Then
                .AppendFormat(" AND {0} = {1}", AdicionalCama.Columnas.IdCama.ToString _
                                              , idCama.Value)
            End If
        End With

        Execute(stb.ToString)
    End Sub

#End Region

#Region "Select"

    ''' <summary>
    ''' Shorthand for the base SELECT without joined columns.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        SelectTexto(stb, False)
    End Sub

    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder, ByVal datosRelacionados As Boolean)
        With stb
            ' Clearing Length discards anything already in the builder, so callers must call this
            ' first and append WHERE or ORDER BY afterwards.
            .Length = 0
            .AppendLine("SELECT AC.IdCama")
            .AppendLine("     , AC.IdAdicionalLiquidacion")
            .AppendLine("     , AC.Monto")
            .AppendLine("     , AC.Cantidad")
            ' Importe is computed by the query itself; for example Cantidad 2 and Monto 150.50
            ' give 301.00.
            .AppendLine("     , (AC.Cantidad * AC.Monto) AS Importe")

            ' These columns read aliases C, CL, CC, AL, E and CE, which exist only through the
            ' joins added below under the same flag.
            If datosRelacionados Then
                .AppendLine("     , C.CodigoCama")
                .AppendLine("     , C.Estado")
                .AppendLine("     , CL.NombreCliente")
                .AppendLine("     , CC.UsuarioEmbarcacion")
                .AppendLine("     , AL.NombreAdicionalLiquidacion")
                .AppendLine("     , AL.ModificaImporte")
                .AppendLine("     , AL.ModificaCantidad")
                .AppendLine("     , E.IdEmbarcacion")
                .AppendLine("     , CE.IdCategoriaEmbarcacion")
                .AppendLine("     , CE.NombreCategoriaEmbarcacion")
                .AppendLine("     , CE.ImporteAlquiler")
            End If

            .AppendLine(" FROM AdicionalesCamas AS AC ")

            If datosRelacionados Then
                ' LEFT JOINs keep every AdicionalesCamas row even with no matching cama, client or
                ' vessel, leaving those columns NULL; a cama with several CamasClientes or
                ' Embarcaciones rows returns one result row per match.
                .AppendLine(" LEFT JOIN Camas C ON C.IdCama = AC.IDCAMA ")
                .AppendLine(" LEFT JOIN CamasClientes CC ON CC.IdCama = C.IdCama ")
                .AppendLine(" LEFT JOIN Clientes CL ON CL.IdCliente = CC.IdCliente ")
                .AppendLine(" LEFT JOIN AdicionalesLiquidacion AL ON AL.IdAdicionalLiquidacion = AC.IdAdicionalLiquidacion ")

                .AppendLine(" LEFT JOIN Embarcaciones E ON E.IdCama = C.IdCama")
                .AppendLine(" LEFT JOIN CategoriasEmbarcaciones CE ON CE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns all rows. Only the related form is ordered, by cama code then additional name; the
    ''' plain form has no ORDER BY, so the server chooses the order.
    ''' </summary>
    Public Function AdicionalesCamas_GA(ByVal datosRelacionados As Boolean) As DataTable

        Dim stb As New Text.StringBuilder("")

        With stb
            SelectTexto(stb, datosRelacionados)

            If datosRelacionados Then
                .Append("  ORDER BY C.CodigoCama, AL.NombreAdicionalLiquidacion")
            End If

        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Plain form without related columns.
    ''' </summary>
    Public Function AdicionalesCamas_GA() As DataTable
        Return AdicionalesCamas_GA(False)
    End Function

    ''' <summary>
    ''' Looks up one pairing by cama and additional; the Integer idCama widens to Long?, and no
    ''' related columns or extra filters apply.
    ''' </summary>
    Public Function AdicionalesCamas_G1(ByVal idCama As Integer, ByVal IdAdicionalLiquidacion As Integer) As DataTable
        Return AdicionalesCamas_G(idCama, IdAdicionalLiquidacion, Nothing, Nothing, String.Empty, False)
    End Function

    Public Function AdicionalesCamas_G(ByVal idCama As Long?, ByVal IdAdicionalLiquidacion As Integer?,
                                       ByVal idCliente As Long?, ByVal idCategoria As Integer?,
                                       ByVal estado As String,
                                 ByVal datosRelacionados As Boolean) As DataTable

        Dim stb As New Text.StringBuilder("")

        With stb
            SelectTexto(stb, datosRelacionados)

            .AppendLine(" WHERE 1 = 1")
            If idCama.HasValue Then
                .AppendFormat("   AND AC.{0} = {1}", AdicionalCama.Columnas.IdCama.ToString _
                                                     , idCama.Value).AppendLine()
            End If

            If IdAdicionalLiquidacion.HasValue Then
                .AppendFormat("   AND AC.{0} = {1}", AdicionalCama.Columnas.IdAdicionalLiquidacion.ToString _
                                                   , IdAdicionalLiquidacion.Value).AppendLine()
            End If

            If datosRelacionados Then
                If idCliente.HasValue Then
                    .AppendFormat("   AND CC.{0} = {1}", CamaCliente.Columnas.IdCliente.ToString _
                                                       , idCliente.Value).AppendLine()
                End If

                If idCategoria.HasValue Then
                    .AppendFormat("   AND CL.{0} = {1}", Cliente.Columnas.IdCategoria.ToString _
                                                       , idCategoria.Value).AppendLine()
                End If

                If Not String.IsNullOrWhiteSpace(estado) AndAlso estado <> "TODOS" Then
                    .AppendFormat("   AND C.{0} = '{1}'", Cama.Columnas.Estado.ToString _
                                                        , estado.Replace("'", "''")).AppendLine()
                End If
            End If
        End With

        Return GetDataTable(stb.ToString)

    End Function

#End Region

End Class
