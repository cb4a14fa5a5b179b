Imports Brivitia.Datos
Imports Brivitia.Entidades

Public Class CtasCtesPropietarios
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructores"

    Sub New(ByVal da As DataAccess)
        MyBase.new(da)

    End Sub

#End Region

#Region "Métodos Públicos"

    ''' <summary>
    ''' Lists open vouchers of branch 1 with their property and client. The last four characters of
    ''' NumeroComprobante are matched against Inmuebles.IdInmueble. A row is kept only when
    ''' InmueblesPropietarios links that property to the same client with Expensas 'True', because
    ''' that inner join reads I.IdInmueble. Anticipos, recibos and zero balances are excluded, and
    ''' rows are sorted by that four-character text.
    ''' </summary>
    Public Function GetDeudaDetalladaXLote() As DataTable
        Dim stb As New Text.StringBuilder
        ' Append adds no separators, so each fragment must begin with a space or comma to keep the
        ' SQL words apart.
        With stb
            .Append("SELECT RIGHT(CC.NumeroComprobante, 4) AS IdImnueble")
            .Append("      ,I.Direccion")
            .Append("       ,C.NombreCliente")
            .Append("      ,CC.ImporteTotal ")
            .Append("      ,CC.Saldo ")
            .Append("         ,CC.IdTipoComprobante")
            .Append("         ,CC.Letra")
            .Append("         ,CC.CentroEmisor")
            .Append("         ,CC.NumeroComprobante")
            .Append("         ,CC.Fecha")
            .Append("         ,CC.FechaVencimiento")
            .Append("  FROM CuentasCorrientes CC  ")
            .Append("    INNER JOIN Clientes C ON C.IdCliente =  CC.IdCliente")
            .Append("  LEFT JOIN Inmuebles I ON RIGHT(CC.NumeroComprobante, 4) = I.IdInmueble")
            .Append("  INNER JOIN InmueblesPropietarios IP ON IP.IdInmueble = I.IdInmueble AND IP.IdCliente = C.IdCliente AND IP.Expensas = 'True'")
            .Append("  WHERE CC.IdSucursal = 1")
            .Append("       AND CC.IdTipoComprobante <> 'ANTICIPO'")
            .Append("       AND CC.IdTipoComprobante <> 'RECIBO'")
            .Append("       AND CC.Saldo <> 0")
            .Append("   ORDER BY RIGHT(CC.NumeroComprobante, 4)")
        End With
        Return GetDataTable(stb.ToString)
    End Function

#End Region


End Class
