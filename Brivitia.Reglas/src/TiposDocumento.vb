Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Reads document types: the table, one by code as an entity, or all as entities.
''' </summary>
Public Class TiposDocumento
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "TiposDocumento"
        Me.da = accesoDatos
    End Sub

    ''' <summary>Every document type (TipoDocumento, NombreTipoDocumento, EsAutoincremental).</summary>
    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.TiposDocumento(da).TiposDocumento_GA())
    End Function

    ''' <summary>The document type; an unknown one (the "TODOS" entry of a combo) gives an empty one.</summary>
    Public Function GetUno(ByVal tipoDocumento As String) As TipoDocumento
        Return EjecutaConConexion(Function() CargaEntidad(Of TipoDocumento)(New Brivitia.SqlServer.TiposDocumento(da).TiposDocumento_G1(tipoDocumento),
                                                    Sub(o, dr)
                                                        o.TipoDocumento = dr(Brivitia.Entidades.TipoDocumento.Columnas.TipoDocumento.ToString).ToString
                                                        o.NombreTipoDocumento = dr(Brivitia.Entidades.TipoDocumento.Columnas.NombreTipoDocumento.ToString).ToString
                                                        ' EsAutoincremental has no DBNull check, so a null
                                                        ' there fails in CBool.
                                                        o.EsAutoincremental = CBool(dr(Brivitia.Entidades.TipoDocumento.Columnas.EsAutoincremental.ToString))
                                                    End Sub, Function() New TipoDocumento, AccionesSiNoExisteRegistro.Vacio,
                                                    Function() String.Format("No existe el tipo de documento {0}", tipoDocumento)))
    End Function

    Public Function GetTodos() As List(Of TipoDocumento)
        ' GetAll runs its own EjecutaConConexion inside this one. Rows are mapped by
        ' TablaSimple.Cargar, so each column whose name matches a writable primitive, string,
        ' decimal or date property of TipoDocumento is copied; other columns are skipped.
        Return EjecutaConConexion(Function() CargaLista(Of TipoDocumento)(GetAll(), AddressOf TablaSimple(Of TipoDocumento).Cargar, Function() New TipoDocumento))
    End Function

End Class
