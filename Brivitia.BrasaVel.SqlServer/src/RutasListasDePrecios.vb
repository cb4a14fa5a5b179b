Imports Brivitia.Datos

''' <summary>
''' SQL of RutasListasDePrecios: the price lists a route's sellers may use.
''' </summary>
Public Class RutasListasDePrecios
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Sub RutasListasDePrecios_I(ByVal idRuta As Integer, ByVal idListaPrecios As Integer)
        ' One call links one price list, so a route with three lists needs three calls.
        EjecutarConParametros(_da, "INSERT INTO RutasListasDePrecios (IdRuta, IdListaPrecios) VALUES (@ruta, @lista)", "@ruta", idRuta, "@lista", idListaPrecios)
    End Sub

    Public Sub RutasListasDePrecios_D(ByVal idRuta As Integer)
        ' Every list of the route is removed. Replacing a route's lists is therefore this delete
        ' followed by one insert per list.
        EjecutarConParametros(_da, "DELETE FROM RutasListasDePrecios WHERE IdRuta = @ruta", "@ruta", idRuta)
    End Sub

    Public Function RutasListasDePrecios_G(ByVal idRuta As Integer) As DataTable
        ' The INNER JOIN on Rutas returns nothing for an id with no route. The LEFT JOIN keeps a
        ' link whose list is gone, with NombreListaPrecios as NULL.
        Return ConsultarConParametros(_da, "SELECT RL.IdRuta, R.NombreRuta, RL.IdListaPrecios, L.NombreListaPrecios FROM RutasListasDePrecios RL" &
                                      " INNER JOIN Rutas R ON R.IdRuta = RL.IdRuta LEFT JOIN ListasDePrecios L ON L.IdListaPrecios = RL.IdListaPrecios" &
                                      " WHERE RL.IdRuta = @ruta ORDER BY RL.IdListaPrecios", "@ruta", idRuta)
    End Function

End Class
