Imports Brivitia.Datos

''' <summary>
''' The headings of the expense concepts.
''' </summary>
Public Class RubrosConceptos
    Inherits Base

    ''' <summary>
    ''' The parameterless constructor builds its own DataAccess; pass one to the other constructor
    ''' to work on a shared one.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "RubrosConceptos"
        da = accesoDatos
    End Sub

    Public Overrides Function GetAll() As DataTable
        ' Returns every column of every heading, sorted by NombreRubroConcepto.
        Return EjecutaConConexion(Function() da.GetDataTable("SELECT * FROM RubrosConceptos ORDER BY NombreRubroConcepto"))
    End Function

End Class
