' Holds the SQL Server data classes for sales. Ventas totals receipts by voucher group.
' VentasProductos adds boat columns to the product-detail query of
' Brivitia.SqlServer.VentasProductos. VentasSIGA extends Brivitia.SqlServer.Ventas so that saving
' a sale also writes its boat data, payment form and seller into the Ventas row. Text SQL uses
' Escapar with the inherited Execute and GetDataTable, and the payment-and-seller update is the
' one statement here that uses parameters.
Imports Brivitia.Datos

Public Class Ventas
    Inherits Comunes


#Region "Constructor"
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub
#End Region

    ''' <summary>
    ''' Adds ImporteTotal times CoeficienteValores over the CuentasCorrientes rows of one branch
    ''' that fall in the date-time range, both ends included, and whose voucher type has the given
    ''' Grupo and EsRecibo set. For example, rows of 100 with coefficient 1 and 40 with coefficient
    ''' -1 give 60.
    ''' </summary>
    Public Function GetTotalPorGrupoComprobante(idSucursal As Integer, fechaDesde As Date, fechaHasta As Date, Grupo As String) As Decimal
        Dim sbSql As New System.Text.StringBuilder
        With sbSql
            .Length = 0
            .AppendLine("SELECT SUM(V.ImporteTotal * TC.CoeficienteValores) AS Total")
            .AppendLine("  FROM CuentasCorrientes V")
            .AppendLine("  INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = V.IdTipoComprobante")
            .AppendLine("  WHERE V.IdSucursal = " & idSucursal.ToString)
            .AppendLine(vbTab & "  AND V.Fecha >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "'")
            .AppendLine(vbTab & "  AND V.Fecha <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            .AppendLine(vbTab & "  AND TC.Grupo = '" & Escapar(Grupo) & "'")
            .AppendLine("    AND TC.EsRecibo = 1")
        End With
        Dim tabla As DataTable = GetDataTable(sbSql.ToString)
        Dim salida As Decimal = 0
        ' A SUM over no matching rows still returns one row, holding NULL, and the text of DBNull
        ' is empty, so the method returns 0 in that case instead of failing in Decimal.Parse.
        If tabla.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(tabla.Rows(0)("Total").ToString) Then
            salida = Decimal.Parse(tabla.Rows(0)("Total").ToString)
        End If
        Return salida
    End Function
End Class

Public Class VentasProductos
    Inherits Brivitia.SqlServer.VentasProductos

    Public Sub New(da As Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Calls the base first so its extra fields come before these. Each boat column starts with a
    ''' comma, so it must follow an existing column, and each is qualified with alias V, which the
    ''' surrounding query has to define.
    ''' </summary>
    Protected Overrides Sub GetDetallePorProductos_CamposAdicionales(stb As System.Text.StringBuilder)
        MyBase.GetDetallePorProductos_CamposAdicionales(stb)
        With stb
            .AppendLine("      ,V.IdEmbarcacion")
            .AppendLine("      ,V.CodigoEmbarcacion")
            .AppendLine("      ,V.NombreEmbarcacion")
            .AppendLine("      ,V.IdCategoriaEmbarcacion")
            .AppendLine("      ,V.NombreCategoriaEmbarcacion")
        End With
    End Sub
End Class

Public Class VentasSIGA
    Inherits Brivitia.SqlServer.Ventas

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>Records the sale as the shared data layer does, and then the boat it is for.</summary>
    Public Overrides Sub Inserta(ByVal venta As Brivitia.Entidades.Venta, ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String)
        ' The base insert must run first, since both updates below find the new Ventas row by
        ' branch, type, letter, centre and number; if the insert throws, neither update runs.
        ' FormaPago and Vendedor must be set, because their ids are read directly.
        MyBase.Inserta(venta, metodo, idFuncion)
        With venta
            ActualizarEmbarcacion(.IdSucursal, .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante,
                                  .IdEmbarcacion, .CodigoEmbarcacion, .NombreEmbarcacion, .IdCategoriaEmbarcacion, .NombreCategoriaEmbarcacion)
            ' Payment form and seller are sent as parameters through EjecutarConParametros, given
            ' as name/value pairs after the statement, instead of being built into the SQL text.
            Brivitia.SqlServer.EjecutarConParametros(_da, "UPDATE Ventas SET IdFormasPago = @formaPago, IdVendedor = @vendedor WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo" &
                          " AND LetraComprobante = @letra AND CentroEmisor = @centro AND NumeroComprobante = @numero",
                     "@formaPago", .FormaPago.IdFormasPago, "@vendedor", .Vendedor.IdEmpleado, "@sucursal", .IdSucursal, "@tipo", .IdTipoComprobante,
                     "@letra", .LetraComprobante, "@centro", .CentroEmisor, "@numero", .NumeroComprobante)
        End With
    End Sub

    ''' <summary>
    ''' Actualiza los datos de la embarcacion del comprobante
    ''' </summary>
    Public Overloads Sub ActualizarEmbarcacion(idSucursal As Integer, idTipoComprobante As String, letra As String, centroEmisor As Integer, numeroComprobante As Long _
                  , idEmbarcacion As Long, codigoEmbarcacion As Long, nombreEmbarcacion As String, idCategoriaEmbarcacion As Integer, nombreCategoriaEmbarcacion As String)
        ' Writes the boat fields of one voucher, turning a zero id, code or category into NULL and
        ' likewise a blank or whitespace name. Passing 0 and an empty name therefore clears them:
        ' idEmbarcacion 0 and a nombreEmbarcacion of two spaces give IdEmbarcacion = NULL and
        ' NombreEmbarcacion = NULL.
        Dim sbSql As New System.Text.StringBuilder()
        With sbSql
            .AppendFormat("UPDATE Ventas ").AppendLine()

            ' Both branches here carry the SET keyword while the later columns start with a comma,
            ' so this column has to stay first.
            If idEmbarcacion <> 0 Then
                .AppendFormat("   SET IdEmbarcacion = {0}", idEmbarcacion).AppendLine()
            Else
                .AppendFormat("   SET IdEmbarcacion = NULL").AppendLine()
            End If

            If codigoEmbarcacion <> 0 Then
                .AppendFormat("  ,CodigoEmbarcacion = {0}", codigoEmbarcacion).AppendLine()
            Else
                .AppendFormat("  ,CodigoEmbarcacion = NULL").AppendLine()
            End If

            If Not String.IsNullOrWhiteSpace(nombreEmbarcacion) Then
                .AppendFormat("  ,NombreEmbarcacion = '{0}'", Escapar(nombreEmbarcacion)).AppendLine()
            Else
                .AppendFormat("  ,NombreEmbarcacion = NULL").AppendLine()
            End If

            If idCategoriaEmbarcacion <> 0 Then
                .AppendFormat("  ,IdCategoriaEmbarcacion = {0}", idCategoriaEmbarcacion).AppendLine()
            Else
                .AppendFormat("  ,IdCategoriaEmbarcacion = NULL").AppendLine()
            End If

            If Not String.IsNullOrWhiteSpace(nombreCategoriaEmbarcacion) Then
                .AppendFormat("  ,NombreCategoriaEmbarcacion = '{0}'", Escapar(nombreCategoriaEmbarcacion)).AppendLine()
            Else
                .AppendFormat("  ,NombreCategoriaEmbarcacion = NULL").AppendLine()
            End If

            ' The five key parts pick out the voucher row; if no row matches, nothing changes.
            .AppendFormat(" WHERE IdSucursal = {0}", idSucursal).AppendLine()
            .AppendFormat("   AND idTipoComprobante = '{0}'", Escapar(idTipoComprobante)).AppendLine()
            .AppendFormat("   AND LetraComprobante = '{0}'", Escapar(letra)).AppendLine()
            .AppendFormat("   AND centroEmisor = {0}", centroEmisor).AppendLine()
            .AppendFormat("   AND numeroComprobante = {0}", numeroComprobante).AppendLine()
        End With
        MyBase.Execute(sbSql.ToString)
    End Sub
End Class
