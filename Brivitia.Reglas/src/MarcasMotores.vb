Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The engine brands.
''' </summary>
Public Class MarcasMotores
    Inherits TablaSimple(Of MarcaMotor)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' The table, key column and name column handed to TablaSimple.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "MarcasMotores", "IdMarcaMotor", "NombreMarcaMotor")
    End Sub

    ''' <summary>
    ''' Forwards to GetPorNombreExacto, which matches the whole name.
    ''' </summary>
    Public Function GetPorNombreMarca(ByVal nombreMarca As String) As DataTable
        Return GetPorNombreExacto(nombreMarca)
    End Function

    ''' <summary>
    ''' Forwards to ExistePorNombreExacto with the same exact match.
    ''' </summary>
    Public Function ExistePorNombreMarca(ByVal nombreMarca As String) As Boolean
        Return ExistePorNombreExacto(nombreMarca)
    End Function

End Class
