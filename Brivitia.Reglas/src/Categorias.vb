Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Categorías de clientes (tabla Categorias).
''' </summary>
Public Class Categorias
    Inherits Base

    ''' <summary>
    ''' Without an argument, the rule uses a new DataAccess of its own instead of sharing a caller's
    ''' connection.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Categorias"
        da = accesoDatos
    End Sub

    ''' <summary>La categoría, o una vacía si no existe.</summary>
    Public Function GetUno(ByVal idCategoria As Integer) As CategoriaCliente
        Return EjecutaConConexion(Function() CargaEntidad(Of CategoriaCliente)(New SqlServer.Categorias(da).Categorias_G1(idCategoria),
                                                    Sub(c, dr)
                                                        c.IdCategoria = CInt(dr("IdCategoria"))
                                                        c.NombreCategoria = dr("NombreCategoria").ToString()
                                                        ' A null IdInteres becomes 0, so a category without
                                                        ' interest reads back with IdInteres 0.
                                                        c.IdInteres = If(IsDBNull(dr("IdInteres")), 0, CInt(dr("IdInteres")))
                                                    End Sub, Function() New CategoriaCliente, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

    ''' <summary>Every category (IdCategoria, NombreCategoria, IdInteres), by name.</summary>
    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Categorias(da).Categorias_GA())
    End Function

    ''' <summary>The categories that charge late-payment interest (those that name an interest).</summary>
    Public Function CategoriasConInteres() As List(Of CategoriaCliente)
        ' Filters in memory after GetAll, which opens and closes the connection itself. Rows with
        ' a null IdInteres are dropped first, so CInt never sees DBNull here. For example, rows
        ' (1, A, null) and (2, B, 5) return only category 2.
        Return GetAll().Rows.Cast(Of DataRow)().Where(Function(dr) Not IsDBNull(dr("IdInteres"))) _
                       .Select(Function(dr) New CategoriaCliente With {.IdCategoria = CInt(dr("IdCategoria")), .NombreCategoria = dr("NombreCategoria").ToString(),
                                                                       .IdInteres = CInt(dr("IdInteres"))}).ToList()
    End Function

End Class
