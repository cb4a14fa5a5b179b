Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The engine types.
''' </summary>
Public Class TiposMotores
    Inherits TablaSimple(Of TipoMotor)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' The table, id and name columns passed here drive every TablaSimple operation.
        MyBase.New(accesoDatos, "TiposMotores", "IdTipoMotor", "NombreTipoMotor")
    End Sub

End Class
