' Reads and updates rows of the ComprasProductos table through the DataAccess passed to the
' constructor. ModificarMontoAplicar writes the update as literal SQL text, runs it with Execute,
' then hands that same text and the table name to Sincroniza_I. ComprasProductos_G1 reads through
' a parameterized query instead. Both locate a row by branch, voucher type, letter, issue point,
' number, supplier and order, and the read also matches the concept.
Imports System.Globalization
Imports System.Text
Imports Brivitia.Datos

Public Class ComprasProductos
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructores"
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#End Region

    Public Overloads Sub ModificarMontoAplicar(ByVal IdSucursal As Integer, ByVal IdTipoComprobante As String, ByVal Letra As String, ByVal CentroEmisor As Integer, ByVal NumeroComprobante As Long, ByVal idProveedor As Long, ByVal Orden As Long, ByVal IdConcepto As Integer, ByVal PasajeMovimiento As Boolean, ByVal MontoAplicado As Decimal, ByVal MontoSaldo As Decimal)
        Dim sql As New StringBuilder("")
        With sql
            .AppendLine("UPDATE ComprasProductos ")
            ' Decimals use the invariant culture so the separator is always a period. For example,
            ' 1234.5 is written as 1234.5 even on a thread whose culture would format it as
            ' 1234,5.
            .AppendLine("          SET PasajeMovimiento = " & GetStringFromBoolean(PasajeMovimiento))
            .AppendLine("           , MontoAplicado = " & MontoAplicado.ToString(CultureInfo.InvariantCulture))
            .AppendLine("           ,MontoSaldo = " & MontoSaldo.ToString(CultureInfo.InvariantCulture))
            .AppendLine("WHERE ")
            .AppendLine(" IdSucursal = " & IdSucursal.ToString())
            ' Nothing becomes an empty string, and embedded single quotes are doubled. A letter
            ' value of O'B therefore stays inside the literal as 'O''B'.
            .AppendLine(" AND IdTipoComprobante = '" & If(IdTipoComprobante, String.Empty).Replace("'", "''") & "'")
            .AppendLine(" AND Letra = '" & If(Letra, String.Empty).Replace("'", "''") & "'")
            .AppendLine(" AND CentroEmisor =  " & CentroEmisor.ToString())
            .AppendLine(" AND NumeroComprobante =  " & NumeroComprobante.ToString())
            .AppendLine(" AND idProveedor =  " & idProveedor.ToString())
            .AppendLine(" AND Orden = " & Orden.ToString())
        End With
        ' Execute runs first, so if it throws, Sincroniza_I is never reached with that text.
        Execute(sql.ToString())
        Sincroniza_I(sql.ToString(), "ComprasProductos")
    End Sub


    ''' <summary>One purchase line, identified as in ModificarMontoAplicar (and its concept).</summary>
    Public Function ComprasProductos_G1(ByVal IdSucursal As Integer, ByVal IdTipoComprobante As String, ByVal Letra As String, ByVal CentroEmisor As Integer, ByVal NumeroComprobante As Long, ByVal idProveedor As Long, ByVal Orden As Long, ByVal IdConcepto As Integer) As DataTable
        ' Values go to ConsultarConParametros as alternating name/value pairs, so the text is
        ' never concatenated into the SQL.
        Return Brivitia.SqlServer.ConsultarConParametros(_da, "SELECT * FROM ComprasProductos WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND Letra = @letra" &
                                                              " AND CentroEmisor = @centro AND NumeroComprobante = @numero AND IdProveedor = @proveedor AND Orden = @orden AND IdConcepto = @concepto",
                                                         "@sucursal", IdSucursal, "@tipo", IdTipoComprobante, "@letra", Letra, "@centro", CentroEmisor, "@numero", NumeroComprobante,
                                                         "@proveedor", idProveedor, "@orden", Orden, "@concepto", IdConcepto)
    End Function

End Class
