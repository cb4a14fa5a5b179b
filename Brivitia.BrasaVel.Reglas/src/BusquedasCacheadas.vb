' Memoizes two lookups for the lifetime of one instance: per-branch product data keyed by branch,
' product and price list, and the full price-list catalogue. Both caches are created lazily on
' first use and nothing in the class clears them, so fresh data needs a new instance. Product
' lookups go through ProductosSucursales, optionally on a caller-supplied DataAccess, while price
' lists are loaded once in full and then scanned.
Imports Brivitia.Reglas
Imports Brivitia.Entidades

Public Class BusquedasCacheadas

    ''' <summary>
    ''' Created on the first GetProductosSucursales call; holds only lookups that returned an
    ''' object.
    ''' </summary>
    Private _productosSucursalesCacheados As Dictionary(Of String, ProductoSucursal)
    ''' <summary>
    ''' Filled with every price list on the first BuscaListaDePrecios call and reused afterwards.
    ''' </summary>
    Private _listaDePreciosCacheados As List(Of ListaDePrecios)

    ''' <summary>
    ''' Passes no DataAccess, so ProductosSucursales is built with its parameterless constructor.
    ''' </summary>
    Public Function GetProductosSucursales(idSucursal As Integer, idProducto As String, idListaPrecios As Integer) As ProductoSucursal
        Return GetProductosSucursales(idSucursal, idProducto, idListaPrecios, Nothing)
    End Function

    Public Function GetProductosSucursales(idSucursal As Integer, idProducto As String, idListaPrecios As Integer, da As Brivitia.Datos.DataAccess) As ProductoSucursal
        If (Me._productosSucursalesCacheados Is Nothing) Then
            Me._productosSucursalesCacheados = New Dictionary(Of String, ProductoSucursal)
        End If


        ' Joins the three ids with a triple-bar separator, e.g. branch 3, product "A10", list 2
        ' gives "3|||A10|||2".
        Dim cacheClave As String = String.Format("{0}|||{1}|||{2}", idSucursal, idProducto, idListaPrecios)
        If (Not Me._productosSucursalesCacheados.ContainsKey(cacheClave)) Then
            Dim productoSucursal As ProductoSucursal
            Try
                Dim suc As ProductosSucursales

                If (da Is Nothing) Then
                    suc = New ProductosSucursales
                Else
                    suc = New ProductosSucursales(da)
                End If

                productoSucursal = suc.GetUno(idSucursal, idProducto, idListaPrecios)

            Catch ex As Exception
                productoSucursal = Nothing
            End Try

            ' Misses and failures are not cached, so the same key is queried again on the next
            ' call.
            If (Not productoSucursal Is Nothing) Then
                Me._productosSucursalesCacheados.Add(cacheClave, productoSucursal)
            End If
        End If

        If (Me._productosSucursalesCacheados.ContainsKey(cacheClave)) Then
            Return Me._productosSucursalesCacheados.Item(cacheClave)
        Else
            Return Nothing
        End If

    End Function


    Public Function BuscaListaDePrecios(idListaPrecios As Integer) As ListaDePrecios
        If (Me._listaDePreciosCacheados Is Nothing) Then
            ' Loaded with a parameterless ListasDePrecios, independent of any DataAccess passed to
            ' GetProductosSucursales.
            Me._listaDePreciosCacheados = (New ListasDePrecios()).GetTodos()
        End If

        For Each lp As ListaDePrecios In Me._listaDePreciosCacheados
            If (lp.IdListaPrecios = idListaPrecios) Then
                Return lp
            End If
        Next

        ' Also reached when the catalogue is empty.
        Return Nothing
    End Function

End Class
