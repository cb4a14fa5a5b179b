Imports Brivitia.Datos

''' <summary>
''' The kinds of boat.
''' </summary>
Public Class TiposEmbarcaciones
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "TiposEmbarcaciones"
        da = accesoDatos
    End Sub

    Public Overrides Function GetAll() As DataTable
        ' Returns every column of every boat kind, sorted by NombreTipoEmbarcacion; other members
        ' come from Base.
        Return EjecutaConConexion(Function() da.GetDataTable("SELECT * FROM TiposEmbarcaciones ORDER BY NombreTipoEmbarcacion"))
    End Function

End Class
