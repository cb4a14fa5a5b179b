Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The credential art of the client categories, one per kind of shed.
''' </summary>
Public Class CategoriasImagenes
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "CategoriasImagenes"
        Me.da = accesoDatos
    End Sub

    ''' <summary>The art of the category for the kind of shed; an empty one (no images) where there is none.</summary>
    Public Function GetUnoxCategoria(ByVal idCategoria As Integer, ByVal idTipoNave As Integer) As CategoriaImagen
        Return EjecutaConConexion(Function() CargaEntidad(Of CategoriaImagen)(
                                      SqlServer.ConsultarConParametros(da, "SELECT * FROM CategoriasImagenes WHERE IdCategoria = @categoria AND IdTipoNave = @tipoNave",
                                                                       "@categoria", idCategoria, "@tipoNave", idTipoNave),
                                      Sub(o, dr)
                                          TablaSimple(Of CategoriaImagen).Cargar(o, dr)
                                          If Not IsDBNull(dr("Foto")) Then o.Foto = CType(dr("Foto"), Byte())
                                          If Not IsDBNull(dr("FotoReverso")) Then o.FotoReverso = CType(dr("FotoReverso"), Byte())
                                      End Sub, Function() New CategoriaImagen, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

End Class
