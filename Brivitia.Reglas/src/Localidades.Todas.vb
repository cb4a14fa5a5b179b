''' <summary>
''' Every locality (IdLocalidad, NombreLocalidad, IdProvincia), by name, for the combos.
''' </summary>
Partial Public Class Localidades

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Localidades(da).Localidades_GA())
    End Function

End Class
