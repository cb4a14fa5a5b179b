Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Reads one product's price for a branch and a price list, together with the product's name and
''' tax rate from the same row.
''' </summary>
Public Class ProductosSucursales
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    ''' <summary>
    ''' Keeps the DataAccess it is given; the parameterless constructor supplies a new one.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "ProductosSucursales"
        Me.da = accesoDatos
    End Sub

    ''' <summary>The product's price in the branch for the list; an exception where it has none.</summary>
    Public Function GetUno(ByVal idSucursal As Integer, ByVal idProducto As String, ByVal idListaPrecios As Integer) As ProductoSucursal
        ' The branch, product and list ids together pick the row; when none comes back,
        ' CargaEntidad is told to throw, with a message that names the product and the list but
        ' not the branch.
        Return EjecutaConConexion(Function() CargaEntidad(Of ProductoSucursal)(New Brivitia.SqlServer.ProductosSucursales(da).ProductosSucursales_G1(idSucursal, idProducto, idListaPrecios),
                                  Sub(o, dr)
                                      ' Fills the nested Producto from the same row, so a new
                                      ' ProductoSucursal must already hold one; CInt and CDec fail
                                      ' on a null column.
                                      o.IdSucursal = CInt(dr(ProductoSucursal.Columnas.IdSucursal.ToString))
                                      o.Producto.IdProducto = dr(ProductoSucursal.Columnas.IdProducto.ToString).ToString
                                      o.Producto.NombreProducto = dr(Producto.Columnas.NombreProducto.ToString).ToString
                                      o.Producto.Alicuota = CDec(dr(Producto.Columnas.Alicuota.ToString))
                                      o.IdListaPrecios = CInt(dr(ProductoSucursal.Columnas.IdListaPrecios.ToString))
                                      o.Precio = CDec(dr(ProductoSucursal.Columnas.Precio.ToString))
                                  End Sub, Function() New ProductoSucursal, AccionesSiNoExisteRegistro.Excepcion,
                                  Function() String.Format("El producto {0} no tiene precio en la lista {1}", idProducto, idListaPrecios)))
    End Function

End Class
