Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The provinces (table Provincias).
''' </summary>
Public Class Provincias
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' Keeps the DataAccess it is given; the parameterless constructor supplies a new one.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Provincias"
        da = accesoDatos
    End Sub

    Public Overrides Function GetAll() As DataTable
        ' Replaces the base listing with only the id and name columns, sorted by name, in a query
        ' that takes no parameters.
        Return EjecutaConConexion(Function() da.GetDataTable("SELECT IdProvincia, NombreProvincia FROM Provincias ORDER BY NombreProvincia"))
    End Function

End Class
