' Builds and runs SQL text for the AdicionalesClientes table, which pairs a client with an
' additional liquidation charge holding a Monto and a Cantidad. Public overloads unpack an
' AdicionalCliente entity or pass Nothing for absent keys. They funnel into workers that append
' SQL to a StringBuilder and hand it to the inherited Execute or GetDataTable. Reads go through
' SelectTexto, which resets the builder before writing SELECT and FROM, so filters and ordering
' are appended after it. Related reads join Clientes, AdicionalesLiquidacion and Categorias.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Datos

Public Class AdicionalesClientes
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructor"
    ''' <summary>
    ''' Passes the DataAccess to the Comunes base that supplies Execute and GetDataTable.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "Insert"

    ''' <summary>
    ''' Forwards the entity's four fields to the value overload.
    ''' </summary>
    Public Sub AdicionalesClientes_I(ByVal en As AdicionalCliente)

        AdicionalesClientes_I(en.IdAdicionalLiquidacion, en.IdCliente,
                              en.Monto, en.Cantidad)

    End Sub

    ''' <summary>
    ''' Writes one INSERT whose VALUES order must match the column list IdAdicionalLiquidacion,
    ''' IdCliente, Monto, Cantidad; for example (4, 90, 75.25, 1) gives VALUES (4, 90, 75.25, 1).
    ''' </summary>
    Public Sub AdicionalesClientes_I(ByVal idAdicionalLiquidacion As Integer, ByVal idCliente As Long,
                                        ByVal monto As Decimal, ByVal cantidad As Decimal)

        Dim stb As New Text.StringBuilder("")

        With stb
            .AppendLine("INSERT INTO AdicionalesClientes")
            .AppendFormat("        ({0}, {1}, {2}, {3}) ", AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString _
                                                         , AdicionalCliente.Columnas.IdCliente.ToString _
                                                         , AdicionalCliente.Columnas.Monto.ToString _
                                                         , AdicionalCliente.Columnas.Cantidad.ToString).AppendLine()
            ' InvariantCulture keeps the decimal separator a dot, so 75.25 never prints as 75,25
            ' and adds a fifth value.
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, " VALUES ({0}, {1}, {2}, {3}) ", idAdicionalLiquidacion _
                                                         , idCliente _
                                                         , monto _
                                                         , cantidad).AppendLine()
        End With

        Execute(stb.ToString)

    End Sub

#End Region

#Region "Update"
    ''' <summary>
    ''' Updates the row keyed by the entity's additional and client ids.
    ''' </summary>
    Public Sub AdicionalesClientes_U(ByVal en As AdicionalCliente)

        AdicionalesClientes_U(en.IdAdicionalLiquidacion, en.IdCliente,
                                en.Monto, en.Cantidad)

    End Sub

    ''' <summary>
    ''' Monto is always written and Cantidad only when present. Each key left as Nothing drops its
    ''' WHERE condition, so with no keys every client row gets the new Monto.
    ''' </summary>
    Public Sub AdicionalesClientes_U(ByVal idAdicionalLiquidacion As Integer?, ByVal idCliente As Long?,
                                             ByVal monto As Decimal, ByVal cantidad As Decimal?)

        Dim stb As New Text.StringBuilder("")

        With stb
            .Length = 0

            .AppendLine("UPDATE AdicionalesClientes")

            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "   SET {0} = {1}", AdicionalCliente.Columnas.Monto.ToString _
                                            , monto).AppendLine()
            If cantidad.HasValue Then
                .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "     , {0} = {1}", AdicionalCliente.Columnas.Cantidad.ToString _
                                                , cantidad.Value).AppendLine()

            End If

            ' WHERE 1 = 1 lets every optional condition begin with AND.
            .AppendFormat(" WHERE  1  =  1 ").AppendLine()
            If idAdicionalLiquidacion.HasValue Then
                .AppendFormat("   AND {0} = {1}", AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString _
                                                , idAdicionalLiquidacion).AppendLine()
            End If

            If idCliente.HasValue Then
                .AppendFormat("   AND {0} = {1}", AdicionalCliente.Columnas.IdCliente.ToString _
                                                , idCliente).AppendLine()
            End If

        End With

        Execute(stb.ToString)

    End Sub
    ''' <summary>
    ''' Changes Monto for one additional across every client, leaving Cantidad as is, because
    ''' idCliente and cantidad are Nothing.
    ''' </summary>
    Public Sub AdicionalesClientes_U(ByVal IdAdicionalLiquidacion As Integer, ByVal Monto As Decimal)
        AdicionalesClientes_U(IdAdicionalLiquidacion, Nothing, _
                         Monto, Nothing)
    End Sub

#End Region

#Region "Delete"
    ''' <summary>
    ''' Deletes the single row matching both entity keys.
    ''' </summary>
    Public Sub AdicionalesClientes_D(ByVal en As AdicionalCliente)

        AdicionalesClientes_D(en.IdAdicionalLiquidacion, en.IdCliente)

    End Sub

    ''' <summary>
    ''' With no keys the statement has no conditions and deletes every row in AdicionalesClientes.
    ''' </summary>
    Public Sub AdicionalesClientes_D()

        AdicionalesClientes_D(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Each key that has a value adds an AND condition to the DELETE.
    ''' </summary>
    Private Sub AdicionalesClientes_D(ByVal idAdicionalLiquidacion As Integer?, ByVal idCliente As Long?)

        Dim stb As New Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("DELETE FROM AdicionalesClientes WHERE 1 = 1")

            If idAdicionalLiquidacion.HasValue Then
                .AppendFormat(" AND {0} = {1}", AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString _
                                              , idAdicionalLiquidacion.Value)
            End If

            If idCliente.HasValue Then
                .AppendFormat(" AND {0} = {1}", AdicionalCliente.Columnas.IdCliente.ToString _
                                              , idCliente.Value)
            End If
        End With

        Execute(stb.ToString)
    End Sub

#End Region

#Region "Select"

    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        SelectTexto(stb, False)
    End Sub

    ''' <summary>
    ''' Length = 0 wipes the builder, so this must run before any WHERE or ORDER BY text is
    ''' appended.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder, ByVal datosRelacionados As Boolean)
        With stb
            .Length = 0
            .AppendLine("SELECT AC.IdCliente")
            .AppendLine("     , AC.IdAdicionalLiquidacion")
            .AppendLine("     , AC.Monto")
            .AppendLine("     , AC.Cantidad")
            ' Importe is Cantidad times Monto computed in SQL; 3 × 10.00 gives 30.00.
            .AppendLine("     , (AC.Cantidad * AC.Monto) AS Importe")

            ' These columns need the aliases C, CC and AL, which are defined only by the joins
            ' under the same flag.
            If datosRelacionados Then
                .AppendLine("     , C.CodigoCliente")
                .AppendLine("     , C.NombreCliente")
                .AppendLine("     , C.TipoDocCliente")
                .AppendLine("     , C.NroDocCliente")
                .AppendLine("     , CC.NombreCategoria")
                .AppendLine("     , AL.NombreAdicionalLiquidacion")
                .AppendLine("     , AL.ModificaImporte")
                .AppendLine("     , AL.ModificaCantidad")
            End If

            .AppendLine(" FROM AdicionalesClientes AS AC ")

            ' LEFT JOINs keep client additionals that have no matching client, additional or
            ' category, with NULLs in those columns.
            If datosRelacionados Then
                .AppendLine(" LEFT JOIN Clientes C ON C.IdCliente = AC.IDCliente ")
                .AppendLine(" LEFT JOIN AdicionalesLiquidacion AL ON AL.IdAdicionalLiquidacion = AC.IdAdicionalLiquidacion ")
                .AppendLine(" LEFT JOIN Categorias CC ON CC.IdCategoria = C.IdCategoria ")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Both forms are ordered: the related form by client code then additional name, and the plain
    ''' form by the two key columns.
    ''' </summary>
    Public Function AdicionalesClientes_GA(ByVal datosRelacionados As Boolean) As DataTable

        Dim stb As New Text.StringBuilder("")

        With stb
            SelectTexto(stb, datosRelacionados)

            If datosRelacionados Then
                .Append("  ORDER BY C.CodigoCliente, AL.NombreAdicionalLiquidacion")
            Else
                .Append("  ORDER BY AC.IdCliente, AC.IdAdicionalLiquidacion")
            End If

        End With

        Return GetDataTable(stb.ToString)

    End Function

    Public Function AdicionalesClientes_GA() As DataTable
        Return AdicionalesClientes_GA(False)
    End Function

    ''' <summary>
    ''' Fetches one pairing by client and additional; the Integer idCliente widens to Long?, and no
    ''' related data or category filter applies.
    ''' </summary>
    Public Function AdicionalesClientes_G1(ByVal idCliente As Integer, ByVal IdAdicionalLiquidacion As Integer) As DataTable
        Return AdicionalesClientes_G(idCliente, IdAdicionalLiquidacion, Nothing, False)
    End Function

    ''' <summary>
    ''' Conditions are appended after WHERE 1 = 1 for each key that has a value; for example (90,
    ''' Nothing, Nothing, False) returns all additionals of client 90.
    ''' </summary>
    Public Function AdicionalesClientes_G(ByVal idCliente As Long?, ByVal IdAdicionalLiquidacion As Integer?,
                                          ByVal idCategoria As Integer?, ByVal datosRelacionados As Boolean) As DataTable

        Dim stb As New Text.StringBuilder("")

        With stb
            SelectTexto(stb, datosRelacionados)

            .AppendLine(" WHERE 1 = 1")
            If idCliente.HasValue Then
                .AppendFormat("   AND AC.{0} = {1}", AdicionalCliente.Columnas.IdCliente.ToString _
                                                     , idCliente.Value).AppendLine()
            End If

            If IdAdicionalLiquidacion.HasValue Then
                .AppendFormat("   AND AC.{0} = {1}", AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString _
                                                   , IdAdicionalLiquidacion.Value).AppendLine()
            End If

            If datosRelacionados Then
                ' The category filter compares alias CC, the Categorias table, using the column
                ' name from Cliente.Columnas.IdCategoria, and it applies only with related data
                ' because the alias exists only then.
                If idCategoria.HasValue Then
                    .AppendFormat("   AND CC.{0} = {1}", Cliente.Columnas.IdCategoria.ToString _
                                                       , idCategoria.Value).AppendLine()
                End If
            End If
        End With

        Return GetDataTable(stb.ToString)

    End Function

#End Region

End Class
