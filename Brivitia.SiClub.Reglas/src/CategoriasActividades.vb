Imports Brivitia.Datos
Imports Brivitia.SiClub.Entidades

''' <summary>
''' The categories of each activity, with their monthly fee and invoicing product.
''' </summary>
Public Class CategoriasActividades
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    ''' <summary>
    ''' Shares the caller's DataAccess, so this instance works on the caller's connection and
    ''' transaction.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "CategoriasActividades"
        Me.da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' CType throws InvalidCastException for any entity that is not a CategoriaActividad,
        ' before EjecutaConTransaccion is reached.
        Dim o As CategoriaActividad = CType(entidad, CategoriaActividad)
        ' The insert is handed over as a lambda that captures o, so the write runs inside whatever
        ' EjecutaConTransaccion sets up around it.
        EjecutaConTransaccion(Sub() Call New Brivitia.SiClub.SqlServer.CategoriasActividades(da).CategoriasActividades_I(o.IdCategoriaActividad, o.NombreCategoriaActividad, o.IdActividad, o.ImporteCategoriaActividad, o.IdProducto))
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Dim o As CategoriaActividad = CType(entidad, CategoriaActividad)
        ' Passes the same five values as the insert, so the update writes every stored field, not
        ' just the changed ones.
        EjecutaConTransaccion(Sub() Call New Brivitia.SiClub.SqlServer.CategoriasActividades(da).CategoriasActividades_U(o.IdCategoriaActividad, o.NombreCategoriaActividad, o.IdActividad, o.ImporteCategoriaActividad, o.IdProducto))
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Dim o As CategoriaActividad = CType(entidad, CategoriaActividad)
        ' The delete is keyed by the category id together with the activity id. The same category
        ' id under another activity is a different row and is left untouched.
        EjecutaConTransaccion(Sub() Call New Brivitia.SiClub.SqlServer.CategoriasActividades(da).CategoriasActividades_D(o.IdCategoriaActividad, o.IdActividad))
    End Sub

    ''' <summary>The category of the activity; an unknown pair throws.</summary>
    Public Function GetUno(ByVal idCategoriaActividad As Integer, ByVal idActividad As Integer) As CategoriaActividad
        ' The loader is written inline. Together with the factory and the Excepcion action, a
        ' missing pair throws. For example, category 3 of activity 5 gives "No existe la Categoria
        ' 3 de la Actividad 5".
        Return EjecutaConConexion(Function() CargaEntidad(Of CategoriaActividad)(New Brivitia.SiClub.SqlServer.CategoriasActividades(da).CategoriasActividades_G1(idCategoriaActividad, idActividad),
                                            Sub(o, dr)
                                                o.IdCategoriaActividad = CInt(dr(CategoriaActividad.Columnas.IdCategoriaActividad.ToString))
                                                o.NombreCategoriaActividad = dr(CategoriaActividad.Columnas.NombreCategoriaActividad.ToString).ToString
                                                o.IdActividad = CInt(dr(CategoriaActividad.Columnas.IdActividad.ToString))
                                                o.NombreActividad = dr(CategoriaActividad.Columnas.NombreActividad.ToString).ToString
                                                o.ImporteCategoriaActividad = CDec(dr(CategoriaActividad.Columnas.ImporteCategoriaActividad.ToString))
                                                ' IdProducto is kept as text. ToString turns a
                                                ' DBNull into an empty string, while CInt and CDec
                                                ' above throw on a DBNull.
                                                o.IdProducto = dr(CategoriaActividad.Columnas.IdProducto.ToString).ToString
                                                ' This column is read by a literal name rather than
                                                ' through Columnas. A row without it makes the
                                                ' DataRow indexer throw ArgumentException.
                                                o.NombreProducto = dr("NombreProducto").ToString
                                            End Sub, Function() New CategoriaActividad, AccionesSiNoExisteRegistro.Excepcion,
                                            Function() String.Format("No existe la Categoria {0} de la Actividad {1}", idCategoriaActividad, idActividad)))
    End Function

    Public Function GetPorActividad(ByVal idActividad As Integer) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.CategoriasActividades(da).GetPorActividad(idActividad))
    End Function

    ''' <summary>
    ''' The maximum is scoped to one activity, since category ids are only unique within it.
    ''' </summary>
    Public Function GetIdMaximo(ByVal idActividad As Integer) As Integer
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.CategoriasActividades(da).GetIdMaximo(idActividad))
    End Function

End Class
