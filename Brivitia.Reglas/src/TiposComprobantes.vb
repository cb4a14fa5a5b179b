Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Reads voucher types: one by id with its tax flag, a filtered list of a group, and the groups.
''' </summary>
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
                                                        ' UtilizaImpuestos is read with CBool and no DBNull
                                                        ' check. Ventas.GrabarComprobante picks letter A or
                                                        ' X from it.
                                                        o.UtilizaImpuestos = CBool(dr(TipoComprobante.Columnas.UtilizaImpuestos.ToString))
                                                        ' TablaSimple.Cargar then copies each other column
                                                        ' whose name matches a writable primitive, string,
                                                        ' decimal or date property. The three columns above
                                                        ' are set again with the same values when their
                                                        ' names match.
                                                        TablaSimple(Of TipoComprobante).Cargar(o, dr)
                                                    End Sub, Function() New TipoComprobante, AccionesSiNoExisteRegistro.Excepcion,
                                                    Function() String.Format("No existe el tipo de comprobante {0}", idTipoComprobante)))
    End Function

    ''' <summary>
    ''' The voucher types of the group (every one when grupo is empty); idTipoComprobante and letra, when given, keep
    ''' only that type and those that have that letter.
    ''' </summary>
    Public Function GetTodos(ByVal idTipoComprobante As String, ByVal letra As String, ByVal grupo As String) As List(Of TipoComprobante)
        Return EjecutaConConexion(Function()
                                      ' Only the group is filtered in SQL. The type and letter
                                      ' filters are applied in memory afterwards.
                                      Dim dt As DataTable = New SqlServer.TiposComprobantes(da).TiposComprobantes_GPorGrupo(grupo)
                                      Dim letras As New SqlServer.TiposComprobantesLetras(da)
                                      Dim filas = dt.Rows.Cast(Of DataRow)().Where(Function(r) String.IsNullOrEmpty(idTipoComprobante) OrElse r("IdTipoComprobante").ToString() = idTipoComprobante) _
                                                  .Where(Function(r) String.IsNullOrEmpty(letra) OrElse letras.TiposComprobantesLetras_G1(r("IdTipoComprobante").ToString(), letra).Rows.Count > 0)
                                      ' Only IdTipoComprobante and DescripcionAbrev are filled.
                                      ' UtilizaImpuestos and the other properties keep their
                                      ' defaults in this list.
                                      Return filas.Select(Function(r) New TipoComprobante With {.IdTipoComprobante = r("IdTipoComprobante").ToString(),
                                                                                                .DescripcionAbrev = r("DescripcionAbrev").ToString()}).ToList()
                                  End Function)
    End Function

    ''' <summary>The groups of the voucher types (column Grupo), by name.</summary>
    Public Function GetGrupos() As DataTable
        Return EjecutaConConexion(Function() New SqlServer.TiposComprobantes(da).TiposComprobantes_GGrupos())
    End Function

End Class
