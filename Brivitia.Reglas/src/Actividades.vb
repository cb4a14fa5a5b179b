Imports Brivitia.Datos

''' <summary>
''' The economic activities of each province (table Actividades) that a client may carry, with their rate.
''' </summary>
Public Class Actividades
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Actividades"
        da = accesoDatos
    End Sub

    ''' <summary>The province's activities whose name holds the text (IdProvincia, NombreProvincia, IdActividad, NombreActividad, Porcentaje).</summary>
    Public Function GetPorNombre(ByVal nombre As String, ByVal idProvincia As String) As DataTable
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da, "SELECT A.IdProvincia, P.NombreProvincia, A.IdActividad, A.NombreActividad, A.Porcentaje" &
                                                                               " FROM Actividades A LEFT JOIN Provincias P ON P.IdProvincia = A.IdProvincia" &
                                                                               " WHERE A.IdProvincia = @provincia AND A.NombreActividad LIKE @nombre ORDER BY A.NombreActividad",
                                                                               "@provincia", idProvincia, "@nombre", "%" & nombre & "%"))
    End Function

End Class
