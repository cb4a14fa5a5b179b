Imports Brivitia.Datos
Imports Brivitia.SiClub.Entidades

''' <summary>
''' The card art of the member categories.
''' </summary>
Public Class CategoriasImagenes
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "CategoriasImagenes"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' The art of the category. A category without art gives what accion says; with no accion
    ''' (the credential screen passes Nothing and reads the images at once) an empty one.
    ''' </summary>
    Public Function GetUnoxCategoria(ByVal idCategoria As Integer, ByVal accion As Nullable(Of AccionesSiNoExisteRegistro)) As CategoriaImagen
        Return EjecutaConConexion(Function() CargaEntidad(Of CategoriaImagen)(New Brivitia.SiClub.SqlServer.CategoriasImagenes(da).CategoriasImagenes_G1(idCategoria),
                                            Sub(o, dr)
                                                o.IdCategoria = CInt(dr("IdCategoria"))
                                                If Not IsDBNull(dr("Foto")) Then o.Foto = CType(dr("Foto"), Byte())
                                                If Not IsDBNull(dr("FotoReverso")) Then o.FotoReverso = CType(dr("FotoReverso"), Byte())
                                                If Not IsDBNull(dr("ColorFuente")) Then o.ColorFuente = dr("ColorFuente").ToString
                                                If Not IsDBNull(dr("ColorFuenteVto")) Then o.ColorFuenteVto = dr("ColorFuenteVto").ToString
                                            End Sub, Function() New CategoriaImagen, If(accion, AccionesSiNoExisteRegistro.Vacio),
                                            Function() String.Format("No existe la imagen de la Categoria {0}", idCategoria)))
    End Function

End Class
