Imports Brivitia.Datos

''' <summary>
''' Sales documents: header (Ventas), lines (VentasProductos) and observations (VentasObservaciones),
''' keyed by branch, type, letter, point of sale and number.
''' </summary>
Public Class Ventas
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Holds the five-part key of a voucher. Its parameter names must match the ones Clave emits,
    ''' and it starts with a space and WHERE so each statement can append it right after a table
    ''' name or SET list.
    ''' </summary>
    Private Const Condicion As String = " WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND LetraComprobante = @letra AND CentroEmisor = @centro AND NumeroComprobante = @numero"

    ''' <summary>
    ''' Returns the key as alternating name and value items in a new List rather than an array, so
    ''' each writer can AddRange its own pairs and then call ToArray without touching another call's
    ''' pairs.
    ''' </summary>
    Private Shared Function Clave(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As List(Of Object)
        Return New List(Of Object) From {"@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numero}
    End Function

    ''' <summary>
    ''' Inserts the header with Anulado bound to False, so a new voucher never starts cancelled; in
    ''' this class only Ventas_UAnulado sets it to True.
    ''' </summary>
    Public Sub Ventas_I(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long,
                        ByVal fecha As Date, ByVal idCliente As Long, ByVal importeTotal As Decimal, ByVal periodo As Integer, ByVal observacion As String, ByVal usuario As String)
        Dim pares As List(Of Object) = Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero)
        pares.AddRange(New Object() {"@fecha", fecha, "@cliente", idCliente, "@total", importeTotal, "@periodo", periodo, "@observacion", observacion, "@usuario", usuario, "@anulado", False})
        Ejecutar(_da, "INSERT INTO Ventas (IdSucursal, IdTipoComprobante, LetraComprobante, CentroEmisor, NumeroComprobante, Fecha, IdCliente, ImporteTotal, Periodo, Observacion, Usuario, Anulado)" &
                      " VALUES (@sucursal, @tipo, @letra, @centro, @numero, @fecha, @cliente, @total, @periodo, @observacion, @usuario, @anulado)", pares.ToArray)
    End Sub

    Public Sub VentasProductos_I(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long,
                                 ByVal orden As Integer, ByVal idProducto As String, ByVal nombreProducto As String, ByVal cantidad As Decimal, ByVal precio As Decimal, ByVal alicuota As Decimal)
        Dim pares As List(Of Object) = Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero)
        pares.AddRange(New Object() {"@orden", orden, "@producto", idProducto, "@nombre", nombreProducto, "@cantidad", cantidad, "@precio", precio, "@alicuota", alicuota})
        Ejecutar(_da, "INSERT INTO VentasProductos (IdSucursal, IdTipoComprobante, LetraComprobante, CentroEmisor, NumeroComprobante, Orden, IdProducto, NombreProducto, Cantidad, Precio, Alicuota)" &
                      " VALUES (@sucursal, @tipo, @letra, @centro, @numero, @orden, @producto, @nombre, @cantidad, @precio, @alicuota)", pares.ToArray)
    End Sub

    Public Sub VentasObservaciones_I(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long,
                                     ByVal linea As Integer, ByVal observacion As String)
        Dim pares As List(Of Object) = Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero)
        pares.AddRange(New Object() {"@linea", linea, "@observacion", observacion})
        Ejecutar(_da, "INSERT INTO VentasObservaciones (IdSucursal, IdTipoComprobante, LetraComprobante, CentroEmisor, NumeroComprobante, Linea, Observacion)" &
                      " VALUES (@sucursal, @tipo, @letra, @centro, @numero, @linea, @observacion)", pares.ToArray)
    End Sub

    ''' <summary>
    ''' Marks only the header as cancelled and overwrites Usuario with whoever cancelled it, so that
    ''' column no longer holds the creator.
    ''' </summary>
    Public Sub Ventas_UAnulado(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long, ByVal usuario As String)
        Dim pares As List(Of Object) = Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero)
        pares.AddRange(New Object() {"@anulado", True, "@usuario", usuario})
        Ejecutar(_da, "UPDATE Ventas SET Anulado = @anulado, Usuario = @usuario" & Condicion, pares.ToArray)
    End Sub

    ''' <summary>Records the CAE (electronic authorization code) that the tax authority gave the document.</summary>
    Public Sub Ventas_UCAE(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long,
                           ByVal cae As String, ByVal vencimiento As Date)
        Dim pares As List(Of Object) = Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero)
        pares.AddRange(New Object() {"@cae", cae, "@caeVencimiento", vencimiento})
        Ejecutar(_da, "UPDATE Ventas SET CAE = @cae, CAEVencimiento = @caeVencimiento" & Condicion, pares.ToArray)
    End Sub

    ''' <summary>Deletes the document with its lines and observations.</summary>
    Public Sub Ventas_D(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long)
        ' Deletes in child-to-header order, one statement per table, so the header is never gone
        ' while its observations or lines remain.
        For Each tabla As String In New String() {"VentasObservaciones", "VentasProductos", "Ventas"}
            Ejecutar(_da, "DELETE FROM " & tabla & Condicion, Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero).ToArray)
        Next
    End Sub

    Public Function Ventas_G1(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As DataTable
        ' SELECT * returns every header column, CAE and Anulado included; zero rows means no
        ' voucher with that key.
        Return Consultar(_da, "SELECT * FROM Ventas" & Condicion, Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero).ToArray)
    End Function

    ''' <summary>The lines of the document, in their order.</summary>
    Public Function VentasProductos_G(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As DataTable
        ' Returns the lines sorted by Orden, the sequence Inserta assigns starting at 1.
        Return Consultar(_da, "SELECT * FROM VentasProductos" & Condicion & " ORDER BY Orden", Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero).ToArray)
    End Function

    ''' <summary>The observations of the document, by line.</summary>
    Public Function VentasObservaciones_G(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As DataTable
        Return Consultar(_da, "SELECT * FROM VentasObservaciones" & Condicion & " ORDER BY Linea", Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero).ToArray)
    End Function

    ''' <summary>The taxes of the document, one row per tax and rate (the table's letter column is Letra, as the settlements' queries read it).</summary>
    Public Function VentasImpuestos_G(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As DataTable
        ' VentasImpuestos names its letter column Letra, so the shared condition is rewritten:
        ' "LetraComprobante = @letra" becomes "Letra = @letra". The parameter name is untouched
        ' because it does not contain LetraComprobante.
        Return Consultar(_da, "SELECT * FROM VentasImpuestos" & Condicion.Replace("LetraComprobante", "Letra"), Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero).ToArray)
    End Function

    Public Function Existe(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As Boolean
        ' Returns True when the header lookup returns at least one row; a key with lines but no
        ' header counts as absent.
        Return Ventas_G1(idSucursal, idTipoComprobante, letra, centroEmisor, numero).Rows.Count > 0
    End Function

    ''' <summary>
    ''' Records a sale posted by a process: its header, lines, taxes and observations, its entry and
    ''' instalments on the current account when the voucher type keeps one, and its number as the
    ''' last one used. Runs on the caller's connection and transaction.
    ''' </summary>
    Public Overridable Sub Inserta(ByVal venta As Brivitia.Entidades.Venta, ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String)
        ' Writes in a fixed order: header, lines, taxes, observations, current account and
        ' instalments, then the last number. Nothing here catches errors, so an exception at any
        ' step stops the rest and propagates to the caller.
        With venta
            ' Periodo is the date formatted as a four-digit year followed by a two-digit month,
            ' turned into an Integer: year times 100 plus month, so month 3 ends in 03.
            Ventas_I(.IdSucursal, .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante, .Fecha, .Cliente.IdCliente, .ImporteTotal,
                     CInt(.Fecha.ToString("yyyyMM")), .Observacion, .Usuario)
            ' Line numbers restart for each voucher. The counter rises before each insert, so
            ' three products get Orden 1, 2 and 3.
            Dim orden As Integer = 0
            ' A Nothing product list is treated as empty, so a voucher with no lines still gets
            ' its header and the later steps.
            For Each p As Brivitia.Entidades.VentaProducto In If(.VentasProductos, New List(Of Brivitia.Entidades.VentaProducto))
                orden += 1
                VentasProductos_I(.IdSucursal, .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante, orden, p.Producto.IdProducto,
                                  p.Producto.NombreProducto, p.Cantidad, p.Precio, p.AlicuotaImpuesto)
            Next
            For Each i As Brivitia.Entidades.VentaImpuesto In If(.VentasImpuestos, New List(Of Brivitia.Entidades.VentaImpuesto))
                ' Builds a fresh key list for each tax; reusing one would pile the previous tax's
                ' pairs onto it through AddRange.
                Dim pares As List(Of Object) = Clave(.IdSucursal, .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante)
                pares.AddRange(New Object() {"@impuesto", i.TipoImpuesto.IdTipoImpuesto, "@alicuota", i.Alicuota, "@bruto", i.Bruto, "@neto", i.Neto, "@importe", i.Importe})
                ' This table's letter column is Letra, as VentasImpuestos_G expects, while the
                ' parameter stays @letra.
                Ejecutar(_da, "INSERT INTO VentasImpuestos (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdTipoImpuesto, Alicuota, Bruto, Neto, Importe)" &
                              " VALUES (@sucursal, @tipo, @letra, @centro, @numero, @impuesto, @alicuota, @bruto, @neto, @importe)", pares.ToArray)
            Next
            ' Observations are skipped when the list is Nothing, and each keeps the Linea the
            ' entity gives it instead of being renumbered.
            If .VentasObservaciones IsNot Nothing Then
                For Each o As Brivitia.Entidades.VentaObservacion In .VentasObservaciones
                    VentasObservaciones_I(.IdSucursal, .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante, o.Linea, o.Observacion)
                Next
            End If
            ' Only voucher types flagged ActualizaCtaCte open a current account entry; the others
            ' go straight from observations to the number update.
            If .TipoComprobante.ActualizaCtaCte Then
                Dim pares As List(Of Object) = Clave(.IdSucursal, .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante)
                pares.AddRange(New Object() {"@cliente", .Cliente.IdCliente, "@fecha", .Fecha, "@total", .ImporteTotal})
                ' @fecha fills both Fecha and FechaVencimiento, and @total fills both ImporteTotal
                ' and Saldo, so the entry starts fully unpaid and due on the voucher date.
                Ejecutar(_da, "INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdCliente, Fecha, FechaVencimiento, ImporteTotal, Saldo)" &
                              " VALUES (@sucursal, @tipo, @letra, @centro, @numero, @cliente, @fecha, @fecha, @total, @total)", pares.ToArray)
                ' Pagos is iterated with no Nothing check, so when ActualizaCtaCte is set the
                ' entity must carry CuentaCorriente with a Pagos list, possibly empty.
                For Each c As Brivitia.Entidades.CuentaCorrientePago In .CuentaCorriente.Pagos
                    Dim paresCuota As List(Of Object) = Clave(.IdSucursal, .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante)
                    paresCuota.AddRange(New Object() {"@cuota", c.Cuota, "@vto", c.FechaVencimiento, "@importe", c.ImporteCuota, "@saldo", c.SaldoCuota})
                    Ejecutar(_da, "INSERT INTO CuentasCorrientesCuotas (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Cuota, FechaVencimiento, ImporteCuota, SaldoCuota)" &
                                  " VALUES (@sucursal, @tipo, @letra, @centro, @numero, @cuota, @vto, @importe, @saldo)", paresCuota.ToArray)
                Next
            End If
            ' VentasNumeros is built on the same _da, so the number update shares the connection
            ' and transaction of the inserts above.
            Dim numeros As New VentasNumeros(_da)
            ' Runs last, once every row of the voucher is written. It stores this number and date
            ' as the last used for the branch, type, letter and point of sale.
            numeros.VentasNumeros_U(.IdSucursal, .IdTipoComprobante, .LetraComprobante, .CentroEmisor, .NumeroComprobante, .Fecha)
        End With
    End Sub

End Class
