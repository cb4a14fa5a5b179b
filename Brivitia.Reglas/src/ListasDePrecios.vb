Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Price lists, read through SqlServer.ListasDePrecios inside EjecutaConConexion.
''' </summary>
Public Class ListasDePrecios
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "ListasDePrecios"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' One ListaDePrecios per row of ListasDePrecios_GA, in that query's order, with just its id
    ''' and name filled.
    ''' </summary>
    Public Function GetTodos() As List(Of ListaDePrecios)
        Return EjecutaConConexion(Function() CargaLista(Of ListaDePrecios)(New Brivitia.SqlServer.ListasDePrecios(da).ListasDePrecios_GA(),
                                                                         Sub(o, dr)
                                                                             o.IdListaPrecios = CInt(dr("IdListaPrecios"))
                                                                             o.NombreListaPrecios = dr("NombreListaPrecios").ToString
                                                                         End Sub, Function() New ListaDePrecios))
    End Function

End Class
