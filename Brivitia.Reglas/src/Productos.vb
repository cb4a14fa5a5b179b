Imports Brivitia.Datos
Imports Brivitia.Entidades

Public Class Productos
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "Productos"
        Me.da = accesoDatos
    End Sub

    Private Sub CargarUno(ByVal o As Producto, ByVal dr As DataRow)
        o.IdProducto = dr(Producto.Columnas.IdProducto.ToString).ToString
        o.NombreProducto = dr(Producto.Columnas.NombreProducto.ToString).ToString
        o.Alicuota = CDec(dr(Producto.Columnas.Alicuota.ToString))
        o.EsObservacion = CBool(dr(Producto.Columnas.EsObservacion.ToString))
    End Sub

    ''' <summary>
    ''' The product by its code; accion says what a missing code gives. The two flags of the callers
    ''' (related data to load) have nothing more to load here.
    ''' </summary>
    Public Function GetUno(ByVal idProducto As String, ByVal conPrecios As Boolean, ByVal conStock As Boolean, ByVal accion As AccionesSiNoExisteRegistro) As Producto
        Return EjecutaConConexion(Function() CargaEntidad(Of Producto)(New Brivitia.SqlServer.Productos(da).Productos_G1(idProducto), AddressOf CargarUno,
                                                                    Function() New Producto, accion,
                                                                    Function() String.Format("No existe el producto {0}", idProducto)))
    End Function

    ''' <summary>
    ''' The products of the code searcher (IdProducto, NombreProducto, ...). The callers' other arguments (branch, price
    ''' list, kinds, operation and the like) narrow the search by data this products table does not hold.
    ''' </summary>
    Public Function GetPorCodigo(ByVal codigo As String, ByVal ParamArray otrosFiltros() As Object) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Productos(da).GetPorCodigo(codigo))
    End Function

    ''' <summary>The products of the name searcher; the other arguments as in GetPorCodigo.</summary>
    Public Function GetPorNombre(ByVal nombre As String, ByVal ParamArray otrosFiltros() As Object) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Productos(da).GetPorNombre(nombre))
    End Function

    ''' <summary>The products that carry a free text line on an invoice.</summary>
    Public Function GetTodosObservacion() As List(Of Producto)
        Return EjecutaConConexion(Function() CargaLista(Of Producto)(New Brivitia.SqlServer.Productos(da).GetTodosObservacion(), AddressOf CargarUno, Function() New Producto))
    End Function

End Class
