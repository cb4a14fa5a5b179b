Imports System.Drawing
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

    Private Shared Function Imagen(ByVal valor As Object) As Image
        If IsDBNull(valor) Then Return Nothing
        Return Brivitia.Entidades.Publicos.GetFotoFromBites(CType(valor, Byte()))
    End Function

    ''' <summary>
    ''' The art of the category; a category without art gives Nothing or, with accion Vacio, one
    ''' with the default colours.
    ''' </summary>
    Public Function GetUnoxCategoria(ByVal idCategoria As Integer, ByVal accion As Nullable(Of AccionesSiNoExisteRegistro)) As CategoriaImagen
        Return EjecutaConConexion(Function() CargaEntidad(Of CategoriaImagen)(New Brivitia.SiClub.SqlServer.CategoriasImagenes(da).CategoriasImagenes_G1(idCategoria),
                                            Sub(o, dr)
                                                o.IdCategoria = CInt(dr("IdCategoria"))
                                                o.Foto = Imagen(dr("Foto"))
                                                o.FotoReverso = Imagen(dr("FotoReverso"))
                                                If Not IsDBNull(dr("ColorFuente")) Then o.ColorFuente = Color.FromName(dr("ColorFuente").ToString)
                                                If Not IsDBNull(dr("ColorFuenteVto")) Then o.ColorFuenteVto = Color.FromName(dr("ColorFuenteVto").ToString)
                                            End Sub, Function() New CategoriaImagen, If(accion, AccionesSiNoExisteRegistro.Nulo),
                                            Function() String.Format("No existe la imagen de la Categoria {0}", idCategoria)))
    End Function

End Class
