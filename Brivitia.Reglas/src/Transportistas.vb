Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Reads carriers: the whole table through Transportistas_GA, or one as an entity.
''' </summary>
Public Class Transportistas
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "Transportistas"
        Me.da = accesoDatos
    End Sub

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Transportistas(da).Transportistas_GA())
    End Function

    Public Function GetUno(ByVal idTransportista As Long) As Transportista
        ' A missing id gives an empty Transportista rather than an error:
        ' AccionesSiNoExisteRegistro.Vacio is used and no message is given.
        Return EjecutaConConexion(Function() CargaEntidad(Of Transportista)(New Brivitia.SqlServer.Transportistas(da).Transportistas_G1(idTransportista),
                                                                          Sub(o, dr)
                                                                              ' Only the id and name are mapped, and the id is
                                                                              ' converted with CInt. Any other column of the row
                                                                              ' is ignored.
                                                                              o.IdTransportista = CInt(dr(Transportista.Columnas.IdTransportista.ToString))
                                                                              o.NombreTransportista = dr(Transportista.Columnas.NombreTransportista.ToString).ToString
                                                                          End Sub, Function() New Transportista, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

End Class
