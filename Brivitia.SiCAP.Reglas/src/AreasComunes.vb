Imports Brivitia.SiCAP.Entidades
Imports Brivitia.Datos

''' <summary>
''' Common areas of the site (read only): the area lists and combos of the gate screens, and the area of an
''' incident or an entry.
''' </summary>
Public Class AreasComunes
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "AreasComunes"
        da = accesoDatos
    End Sub

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New SqlServer.AreasComunes(da).AreasComunes_GA())
    End Function

    ''' <summary>The area with that id, or an empty one.</summary>
    Public Function GetUno(ByVal idAreaComun As String) As AreaComun
        Return CargaEntidad(Of AreaComun)(New SqlServer.AreasComunes(da).AreasComunes_G1(idAreaComun),
                                          Sub(o, dr)
                                              o.IdAreaComun = dr("IdAreaComun").ToString
                                              o.NombreAreaComun = dr("NombreAreaComun").ToString
                                          End Sub, Function() New AreaComun, AccionesSiNoExisteRegistro.Vacio, Nothing)
    End Function

End Class
