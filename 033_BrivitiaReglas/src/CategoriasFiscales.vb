Imports Brivitia.Datos
Imports Brivitia.Entidades

Public Class CategoriasFiscales
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "CategoriasFiscales"
        Me.da = accesoDatos
    End Sub

    ''' <summary>Runs on the caller's connection. An unknown category throws.</summary>
    Public Function _GetUno(ByVal idCategoriaFiscal As Integer) As CategoriaFiscal
        Return CargaEntidad(Of CategoriaFiscal)(New Brivitia.SqlServer.CategoriasFiscales(da).CategoriasFiscales_G1(idCategoriaFiscal),
                                                Sub(o, dr)
                                                    o.IdCategoriaFiscal = CInt(dr(CategoriaFiscal.Columnas.IdCategoriaFiscal.ToString))
                                                    o.NombreCategoriaFiscal = dr(CategoriaFiscal.Columnas.NombreCategoriaFiscal.ToString).ToString
                                                    If dr.Table.Columns.Contains("IvaDiscriminado") Then o.IvaDiscriminado = CBool(dr("IvaDiscriminado"))
                                                End Sub, Function() New CategoriaFiscal, AccionesSiNoExisteRegistro.Excepcion,
                                                Function() String.Format("No existe la categoría fiscal {0}", idCategoriaFiscal))
    End Function

End Class
