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

    Private Const Condicion As String = " WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND LetraComprobante = @letra AND CentroEmisor = @centro AND NumeroComprobante = @numero"

    Private Shared Function Clave(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As List(Of Object)
        Return New List(Of Object) From {"@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numero}
    End Function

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
        For Each tabla As String In New String() {"VentasObservaciones", "VentasProductos", "Ventas"}
            Ejecutar(_da, "DELETE FROM " & tabla & Condicion, Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero).ToArray)
        Next
    End Sub

    Public Function Ventas_G1(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As DataTable
        Return Consultar(_da, "SELECT * FROM Ventas" & Condicion, Clave(idSucursal, idTipoComprobante, letra, centroEmisor, numero).ToArray)
    End Function

End Class
