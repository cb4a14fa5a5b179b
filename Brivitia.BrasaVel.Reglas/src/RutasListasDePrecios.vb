Imports Brivitia.BrasaVel.Entidades

''' <summary>
''' The price lists of a route. Works on the DataAccess (and transaction) of the route's rules.
''' </summary>
Public Class RutasListasDePrecios
    Inherits Base

    ''' <summary>
    ''' Keeps the DataAccess it is given, so every SqlServer command created below runs on that
    ''' connection and transaction rather than on one of its own.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        NombreEntidad = "RutasListasDePrecios"
        da = accesoDatos
    End Sub

    Public Overloads Sub Borrar(ByVal ruta As Ruta)
        ' Deletes by IdRuta alone, so all of the route's price lists go in one call. A Nothing
        ' ruta throws on ruta.IdRuta before any SQL runs.
        Call New SqlServer.RutasListasDePrecios(da).RutasListasDePrecios_D(ruta.IdRuta)
    End Sub

    Public Overloads Sub Insertar(ByVal listas As List(Of RutaListaDePrecios))
        ' One SqlServer object serves the whole loop. Each item is inserted with its own IdRuta,
        ' so one list may hold several routes. An empty list inserts nothing, and rows already
        ' stored are not removed here.
        Dim sql As New SqlServer.RutasListasDePrecios(da)
        For Each l As RutaListaDePrecios In listas
            sql.RutasListasDePrecios_I(l.IdRuta, l.IdListaPrecios)
        Next
    End Sub

    Public Function GetTodos(ByVal idRuta As Integer) As List(Of RutaListaDePrecios)
        ' The query's rows are turned into RutaListaDePrecios objects made by the last argument.
        ' The lambda fills each one from one row and nests the price list as a ListaDePrecios
        ' built from the row's id and name.
        Return CargaLista(Of RutaListaDePrecios)(New SqlServer.RutasListasDePrecios(da).RutasListasDePrecios_G(idRuta),
                                                 Sub(o, dr)
                                                     ' The id columns are named through the Columnas
                                                     ' enum, while NombreRuta and NombreListaPrecios are
                                                     ' read by literal names. A NULL id makes CInt throw,
                                                     ' but DBNull.ToString gives an empty name.
                                                     o.IdRuta = CInt(dr(RutaListaDePrecios.Columnas.IdRuta.ToString))
                                                     o.NombreRuta = dr("NombreRuta").ToString
                                                     o.ListaDePrecios = New Brivitia.Entidades.ListaDePrecios With {
                                                         .IdListaPrecios = CInt(dr(RutaListaDePrecios.Columnas.IdListaPrecios.ToString)),
                                                         .NombreListaPrecios = dr("NombreListaPrecios").ToString}
                                                 End Sub, Function() New RutaListaDePrecios)
    End Function

End Class
