Imports Brivitia.Datos
Imports Brivitia.SqlServer.SqlParametrizado

''' <summary>
''' The categories of each activity with their monthly fee and the product they are invoiced with
''' (table CategoriasActividades).
''' </summary>
Public Class CategoriasActividades
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Both reads append their WHERE to this text. The INNER JOIN leaves out categories whose
    ''' IdActividad has no row in ActividadesSocios, while the LEFT JOIN keeps categories with no
    ''' product, returning NombreProducto as NULL.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT CA.IdCategoriaActividad, CA.NombreCategoriaActividad, CA.IdActividad, A.NombreActividad, CA.ImporteCategoriaActividad," &
                                          " CA.IdProducto, P.NombreProducto FROM CategoriasActividades CA INNER JOIN ActividadesSocios A ON A.IdActividad = CA.IdActividad" &
                                          " LEFT JOIN Productos P ON P.IdProducto = CA.IdProducto"

    Public Sub CategoriasActividades_I(ByVal idCategoriaActividad As Integer, ByVal nombre As String, ByVal idActividad As Integer, ByVal importe As Decimal, ByVal idProducto As String)
        ' The caller supplies IdCategoriaActividad; nothing here generates it. Each parameter name
        ' is followed by its value in the argument list.
        EjecutarConParametros(_da, "INSERT INTO CategoriasActividades (IdCategoriaActividad, NombreCategoriaActividad, IdActividad, ImporteCategoriaActividad, IdProducto)" &
                                   " VALUES (@id, @nombre, @actividad, @importe, @producto)",
                              "@id", idCategoriaActividad, "@nombre", nombre, "@actividad", idActividad, "@importe", importe, "@producto", idProducto)
    End Sub

    Public Sub CategoriasActividades_U(ByVal idCategoriaActividad As Integer, ByVal nombre As String, ByVal idActividad As Integer, ByVal importe As Decimal, ByVal idProducto As String)
        ' IdActividad appears only in the WHERE, never in SET, so a category cannot be moved to
        ' another activity through this update. The row is matched by the pair of ids.
        EjecutarConParametros(_da, "UPDATE CategoriasActividades SET NombreCategoriaActividad = @nombre, ImporteCategoriaActividad = @importe, IdProducto = @producto" &
                                   " WHERE IdCategoriaActividad = @id AND IdActividad = @actividad",
                              "@nombre", nombre, "@importe", importe, "@producto", idProducto, "@id", idCategoriaActividad, "@actividad", idActividad)
    End Sub

    Public Sub CategoriasActividades_D(ByVal idCategoriaActividad As Integer, ByVal idActividad As Integer)
        ' Both ids must match, so a category with the same number under another activity is kept.
        EjecutarConParametros(_da, "DELETE FROM CategoriasActividades WHERE IdCategoriaActividad = @id AND IdActividad = @actividad",
                              "@id", idCategoriaActividad, "@actividad", idActividad)
    End Sub

    Public Function CategoriasActividades_G1(ByVal idCategoriaActividad As Integer, ByVal idActividad As Integer) As DataTable
        ' The category number alone is not unique; it is looked up together with its activity.
        Return ConsultarConParametros(_da, SelectTexto & " WHERE CA.IdCategoriaActividad = @id AND CA.IdActividad = @actividad",
                                      "@id", idCategoriaActividad, "@actividad", idActividad)
    End Function

    Public Function GetPorActividad(ByVal idActividad As Integer) As DataTable
        ' Lists only the categories of the given activity, ordered by their name.
        Return ConsultarConParametros(_da, SelectTexto & " WHERE CA.IdActividad = @actividad ORDER BY CA.NombreCategoriaActividad", "@actividad", idActividad)
    End Function

    ''' <summary>The highest category number of the activity (0 when it has none).</summary>
    Public Function GetIdMaximo(ByVal idActividad As Integer) As Integer
        ' The extra condition limits MAX to one activity, so numbering is separate per activity:
        ' activity 5 with categories 1, 2 and 3 gives 3 whatever other activities hold. The
        ' integer id becomes plain digits in that condition.
        Return CInt(GetCodigoMaximo("IdCategoriaActividad", "CategoriasActividades", "IdActividad = " & idActividad.ToString))
    End Function

End Class
