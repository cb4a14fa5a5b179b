Imports Brivitia.Datos

''' <summary>
''' SQL of MovilRutas: the copy of the routes that the mobile app (SiMobile) reads.
''' </summary>
Public Class MovilRutas
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Sub MovilRutas_I(ByVal idRuta As Integer, ByVal nombreRuta As String, ByVal habilitada As Boolean, ByVal observacion As String,
                            ByVal tipoDocVendedor As String, ByVal nroDocVendedor As Long, ByVal idTransportista As Integer,
                            ByVal puedeModificarPrecio As Boolean, ByVal precioConImpuestos As Boolean, ByVal usuario As String)
        ' Insert and update both build their pairs with Parametros, so both send the same ten
        ' values and apply the same blank-to-Nothing rules.
        EjecutarConParametros(_da, "INSERT INTO MovilRutas (IdRuta, NombreRuta, Habilitada, Observacion, TipoDocVendedor, NroDocVendedor, IdTransportista, PuedeModificarPrecio, PrecioConImpuestos, Usuario)" &
                              " VALUES (@id, @nombre, @habilitada, @observacion, @tipoDoc, @nroDoc, @transportista, @modificaPrecio, @conImpuestos, @usuario)",
                              Parametros(idRuta, nombreRuta, habilitada, observacion, tipoDocVendedor, nroDocVendedor, idTransportista, puedeModificarPrecio, precioConImpuestos, usuario))
    End Sub

    Public Sub MovilRutas_U(ByVal idRuta As Integer, ByVal nombreRuta As String, ByVal habilitada As Boolean, ByVal observacion As String,
                            ByVal tipoDocVendedor As String, ByVal nroDocVendedor As Long, ByVal idTransportista As Integer,
                            ByVal puedeModificarPrecio As Boolean, ByVal precioConImpuestos As Boolean, ByVal usuario As String)
        ' The route is found by @id, which is already among the pairs from Parametros. Every other
        ' column is overwritten with the values given.
        EjecutarConParametros(_da, "UPDATE MovilRutas SET NombreRuta = @nombre, Habilitada = @habilitada, Observacion = @observacion, TipoDocVendedor = @tipoDoc," &
                              " NroDocVendedor = @nroDoc, IdTransportista = @transportista, PuedeModificarPrecio = @modificaPrecio, PrecioConImpuestos = @conImpuestos," &
                              " Usuario = @usuario WHERE IdRuta = @id",
                              Parametros(idRuta, nombreRuta, habilitada, observacion, tipoDocVendedor, nroDocVendedor, idTransportista, puedeModificarPrecio, precioConImpuestos, usuario))
    End Sub

    Public Sub MovilRutas_D(ByVal idRuta As Integer)
        ' Passes its single pair directly instead of going through Parametros.
        EjecutarConParametros(_da, "DELETE FROM MovilRutas WHERE IdRuta = @id", "@id", idRuta)
    End Sub

    Private Shared Function Parametros(ByVal idRuta As Integer, ByVal nombreRuta As String, ByVal habilitada As Boolean, ByVal observacion As String,
                                       ByVal tipoDocVendedor As String, ByVal nroDocVendedor As Long, ByVal idTransportista As Integer,
                                       ByVal puedeModificarPrecio As Boolean, ByVal precioConImpuestos As Boolean, ByVal usuario As String) As Object()
        ' An empty or null tipoDocVendedor, a nroDocVendedor of 0 and an idTransportista of 0 are
        ' sent as Nothing. For example, a route with no seller, given "" and 0, sends Nothing for
        ' both @tipoDoc and @nroDoc. The CObj calls give both branches of If the type Object;
        ' without them If would infer Long or Integer and turn Nothing back into 0.
        Return New Object() {"@id", idRuta, "@nombre", nombreRuta, "@habilitada", habilitada, "@observacion", observacion,
                             "@tipoDoc", If(String.IsNullOrEmpty(tipoDocVendedor), Nothing, tipoDocVendedor), "@nroDoc", If(nroDocVendedor = 0, Nothing, CObj(nroDocVendedor)),
                             "@transportista", If(idTransportista = 0, Nothing, CObj(idTransportista)), "@modificaPrecio", puedeModificarPrecio,
                             "@conImpuestos", precioConImpuestos, "@usuario", usuario}
    End Function

End Class
