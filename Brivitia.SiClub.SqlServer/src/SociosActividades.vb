Imports Brivitia.Datos
Imports Brivitia.SqlServer.SqlParametrizado

''' <summary>
''' The activities each member takes part in, with the activity category that prices them (table
''' SociosActividades).
''' </summary>
Public Class SociosActividades
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Sub SociosActividades_I(ByVal idCliente As Long, ByVal idActividad As Integer, ByVal idCategoriaActividad As Integer)
        EjecutarConParametros(_da, "INSERT INTO SociosActividades (IdCliente, IdActividad, IdCategoriaActividad) VALUES (@cliente, @actividad, @categoria)",
                              "@cliente", idCliente, "@actividad", idActividad, "@categoria", idCategoriaActividad)
    End Sub

    Public Sub SociosActividades_D(ByVal idCliente As Long)
        EjecutarConParametros(_da, "DELETE FROM SociosActividades WHERE IdCliente = @cliente", "@cliente", idCliente)
    End Sub

    ''' <summary>The member's activities with their names, category and fee.</summary>
    Public Function GetSociosActividades(ByVal idCliente As Long) As DataTable
        Return ConsultarConParametros(_da, "SELECT SA.IdCliente, SA.IdActividad, A.NombreActividad, SA.IdCategoriaActividad, CA.NombreCategoriaActividad, CA.ImporteCategoriaActividad" &
                                           " FROM SociosActividades SA INNER JOIN ActividadesSocios A ON A.IdActividad = SA.IdActividad" &
                                           " LEFT JOIN CategoriasActividades CA ON CA.IdActividad = SA.IdActividad AND CA.IdCategoriaActividad = SA.IdCategoriaActividad" &
                                           " WHERE SA.IdCliente = @cliente ORDER BY A.NombreActividad",
                                      "@cliente", idCliente)
    End Function

    ''' <summary>
    ''' What every member is charged each month: the fee of the member's category (IdActividad 0) and
    ''' each activity at the fee of its category. IdCategoria and CategoriaActividad name the category
    ''' charged for, Descripcion the category or activity.
    ''' </summary>
    Public Function SociosActividades_GA() As DataTable
        Return GetDataTable("SELECT C.IdCliente, 0 AS IdActividad, C.IdCategoria, CS.NombreCategoriaSocio AS CategoriaActividad, CS.NombreCategoriaSocio AS Descripcion, CS.ImporteCuota AS Importe" &
                            " FROM Clientes C INNER JOIN CategoriasSocios CS ON CS.IdCategoriaSocio = C.IdCategoria" &
                            " UNION ALL" &
                            " SELECT SA.IdCliente, SA.IdActividad, SA.IdCategoriaActividad, CA.NombreCategoriaActividad, A.NombreActividad, CA.ImporteCategoriaActividad" &
                            " FROM SociosActividades SA INNER JOIN ActividadesSocios A ON A.IdActividad = SA.IdActividad" &
                            " INNER JOIN CategoriasActividades CA ON CA.IdActividad = SA.IdActividad AND CA.IdCategoriaActividad = SA.IdCategoriaActividad")
    End Function

End Class
