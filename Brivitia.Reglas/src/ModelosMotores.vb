Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The engine models.
''' </summary>
Public Class ModelosMotores
    Inherits TablaSimple(Of ModeloMotor)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' Gives the base the table, id column and name column, the same names the GetAll query
        ' filters and sorts on.
        MyBase.New(accesoDatos, "ModelosMotores", "IdModeloMotor", "NombreModeloMotor")
    End Sub

    Public Function GetPorModeloMotor(ByVal nombreModelo As String) As DataTable
        ' Exact-name lookup from the base class; the brand plays no part in it.
        Return GetPorNombreExacto(nombreModelo)
    End Function

    ''' <summary>The models of one brand.</summary>
    Public Overloads Function GetAll(ByVal idMarcaMotor As Integer) As DataTable
        ' Overloads the base GetAll with a brand filter, sorted by model name; a brand id with no
        ' models gives an empty table.
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da, "SELECT * FROM ModelosMotores WHERE IdMarcaMotor = @marca ORDER BY NombreModeloMotor", "@marca", idMarcaMotor))
    End Function

End Class
