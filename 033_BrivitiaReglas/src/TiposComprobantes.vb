Imports Brivitia.Datos
Imports Brivitia.Entidades

Public Class TiposComprobantes
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "TiposComprobantes"
        Me.da = accesoDatos
    End Sub

    ''' <summary>The document type; an unknown one throws.</summary>
    Public Function GetUno(ByVal idTipoComprobante As String) As TipoComprobante
        Return EjecutaConConexion(Function() CargaEntidad(Of TipoComprobante)(New Brivitia.SqlServer.TiposComprobantes(da).TiposComprobantes_G1(idTipoComprobante),
                                                    Sub(o, dr)
                                                        o.IdTipoComprobante = dr(TipoComprobante.Columnas.IdTipoComprobante.ToString).ToString
                                                        o.DescripcionAbrev = dr(TipoComprobante.Columnas.DescripcionAbrev.ToString).ToString
                                                        o.UtilizaImpuestos = CBool(dr(TipoComprobante.Columnas.UtilizaImpuestos.ToString))
                                                        TablaSimple(Of TipoComprobante).Cargar(o, dr)
                                                    End Sub, Function() New TipoComprobante, AccionesSiNoExisteRegistro.Excepcion,
                                                    Function() String.Format("No existe el tipo de comprobante {0}", idTipoComprobante)))
    End Function

End Class
