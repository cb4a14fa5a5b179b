Imports Brivitia.Datos
Imports System.Text

''' <summary>
''' SQL of the listings; GetParaImpresionMasiva lists the sales documents to print in one run.
''' </summary>
Public Class Listados
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        ' The DataAccess passed here is what every query in this class runs on.
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The branch's documents between the dates that match every filter given (an empty text or a
    ''' 0 leaves a filter out). The amount is without VAT where the company discriminates VAT.
    ''' </summary>
    Public Function GetParaImpresionMasiva(ByVal idSucursal As Integer, ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal impreso As Brivitia.BrasaVel.Entidades.General.Impreso,
                                           ByVal tipoDocCliente As String, ByVal nroDocCliente As String, ByVal idTipoComprobante As String, ByVal letra As String,
                                           ByVal centroEmisor As Short, ByVal nroDesde As Long, ByVal nroHasta As Long, ByVal idEstadoComprobante As String,
                                           ByVal ivaDiscriminado As Boolean, ByVal grabaLibro As String, ByVal afectaCaja As String, ByVal tipoDocVendedor As String,
                                           ByVal nroDocVendedor As String, ByVal idFormasPago As Integer, ByVal idUsuario As String, ByVal numeroReparto As Integer) As DataTable
        Dim sql As New StringBuilder()
        ' pares is a flat list of name and value pairs. @hasta is the day after fechaHasta so that
        ' "<" takes in the whole last day: a fechaHasta at 15:30 becomes midnight of the next day.
        ' The flag goes in as 1 or 0 for the CASE below.
        Dim pares As New List(Of Object) From {"@sucursal", idSucursal, "@desde", fechaDesde.Date, "@hasta", fechaHasta.Date.AddDays(1), "@ivaDiscriminado", If(ivaDiscriminado, 1, 0)}
        sql.Append("SELECT V.IdSucursal, V.IdTipoComprobante, V.LetraComprobante, V.CentroEmisor, V.NumeroComprobante, V.Fecha, V.IdCliente, C.NombreCliente,")
        ' Importe subtracts ImporteIva only when @ivaDiscriminado is 1. ImporteTotal is returned
        ' in both cases.
        sql.Append(" C.TipoDocCliente, C.NroDocCliente, CASE WHEN @ivaDiscriminado = 1 THEN V.ImporteTotal - V.ImporteIva ELSE V.ImporteTotal END AS Importe,")
        sql.Append(" V.ImporteTotal, V.Impreso, RC.NumeroReparto")
        sql.Append(" FROM Ventas V LEFT JOIN Clientes C ON C.IdCliente = V.IdCliente")
        sql.Append(" LEFT JOIN TiposComprobantes TC ON TC.IdTipoComprobante = V.IdTipoComprobante")
        ' A LEFT JOIN on the full five-part document key keeps documents with no delivery row,
        ' with NumeroReparto NULL. A document found in several delivery rows comes back once per
        ' row.
        sql.Append(" LEFT JOIN RepartosComprobantes RC ON RC.IdSucursal = V.IdSucursal AND RC.IdTipoComprobante = V.IdTipoComprobante")
        sql.Append(" AND RC.LetraComprobante = V.LetraComprobante AND RC.CentroEmisor = V.CentroEmisor AND RC.NumeroComprobante = V.NumeroComprobante")
        sql.Append(" WHERE V.IdSucursal = @sucursal AND V.Fecha >= @desde AND V.Fecha < @hasta")
        If impreso <> Brivitia.BrasaVel.Entidades.General.Impreso.Todos Then Filtro(sql, pares, "V.Impreso", "@impreso", impreso = Brivitia.BrasaVel.Entidades.General.Impreso.SI)
        If Not String.IsNullOrEmpty(tipoDocCliente) Then Filtro(sql, pares, "C.TipoDocCliente", "@tipoDocCliente", tipoDocCliente)
        ' Val reads only the leading number, so "123abc" gives 123 and text with no digits gives
        ' 0. A 0 then matches only documents whose number is 0.
        If Not String.IsNullOrEmpty(nroDocCliente) Then Filtro(sql, pares, "C.NroDocCliente", "@nroDocCliente", CLng(Val(nroDocCliente)))
        If Not String.IsNullOrEmpty(idTipoComprobante) Then Filtro(sql, pares, "V.IdTipoComprobante", "@tipo", idTipoComprobante)
        If Not String.IsNullOrEmpty(letra) Then Filtro(sql, pares, "V.LetraComprobante", "@letra", letra)
        If centroEmisor <> 0 Then Filtro(sql, pares, "V.CentroEmisor", "@centro", centroEmisor)
        ' Each end of the range has its own parameter, so either one can be given alone, and 0
        ' leaves that end open.
        If nroDesde <> 0 Then sql.Append(" AND V.NumeroComprobante >= @nroDesde") : pares.AddRange({"@nroDesde", nroDesde})
        If nroHasta <> 0 Then sql.Append(" AND V.NumeroComprobante <= @nroHasta") : pares.AddRange({"@nroHasta", nroHasta})
        If Not String.IsNullOrEmpty(idEstadoComprobante) Then Filtro(sql, pares, "V.IdEstadoComprobante", "@estado", idEstadoComprobante)
        ' Boolean.Parse takes only "True" or "False" (any case, with spaces around) and throws
        ' FormatException on anything else.
        If Not String.IsNullOrEmpty(grabaLibro) Then Filtro(sql, pares, "TC.GrabaLibro", "@grabaLibro", Boolean.Parse(grabaLibro))
        If Not String.IsNullOrEmpty(afectaCaja) Then Filtro(sql, pares, "TC.AfectaCaja", "@afectaCaja", Boolean.Parse(afectaCaja))
        If Not String.IsNullOrEmpty(tipoDocVendedor) Then Filtro(sql, pares, "V.TipoDocVendedor", "@tipoDocVendedor", tipoDocVendedor)
        If Not String.IsNullOrEmpty(nroDocVendedor) Then Filtro(sql, pares, "V.NroDocVendedor", "@nroDocVendedor", CLng(Val(nroDocVendedor)))
        If idFormasPago <> 0 Then Filtro(sql, pares, "V.IdFormasPago", "@formaPago", idFormasPago)
        If Not String.IsNullOrEmpty(idUsuario) Then Filtro(sql, pares, "V.Usuario", "@usuario", idUsuario)
        ' Matches only documents that have a delivery row, because a NULL NumeroReparto never
        ' equals the parameter.
        If numeroReparto <> 0 Then Filtro(sql, pares, "RC.NumeroReparto", "@reparto", numeroReparto)
        sql.Append(" ORDER BY V.IdTipoComprobante, V.LetraComprobante, V.CentroEmisor, V.NumeroComprobante")
        ' Names and values alternate in pares, and each filter adds exactly one pair, so the array
        ' always has an even length.
        Return ConsultarConParametros(_da, sql.ToString(), pares.ToArray())
    End Function

    Private Shared Sub Filtro(ByVal sql As StringBuilder, ByVal pares As List(Of Object), ByVal columna As String, ByVal parametro As String, ByVal valor As Object)
        ' Only the column and parameter names, which are literals written by
        ' GetParaImpresionMasiva, enter the SQL text. The value is bound through pares.
        sql.Append(" AND " & columna & " = " & parametro)
        pares.Add(parametro)
        pares.Add(valor)
    End Sub

End Class
