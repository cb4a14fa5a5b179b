Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The common areas; those that are a shed carry its IdNave.
''' </summary>
Public Class AreasComunes
    Inherits TablaSimple(Of AreaComun)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "AreasComunes", "IdAreaComun", "NombreAreaComun")
    End Sub

    ''' <summary>Every area (esNave Nothing), the sheds' areas (True) or the others (False).</summary>
    Public Overloads Function GetAll(ByVal esNave As Boolean?) As DataTable
        If Not esNave.HasValue Then Return GetAll()
        Return EjecutaConConexion(Function() da.GetDataTable("SELECT * FROM AreasComunes WHERE IdNave IS " & If(esNave.Value, "NOT ", "") & "NULL ORDER BY NombreAreaComun"))
    End Function

End Class
