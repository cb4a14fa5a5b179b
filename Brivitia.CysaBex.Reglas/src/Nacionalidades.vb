Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' The nationalities.
''' </summary>
Public Class Nacionalidades
    Inherits Brivitia.Reglas.TablaSimple(Of Nacionalidad)

    ''' <summary>
    ''' Chains to the other constructor with a new DataAccess, so each instance built this way gets
    ''' its own.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' Passes the caller's DataAccess and three fixed names to the TablaSimple base.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "Nacionalidades", "IdNacionalidad", "NombreNacionalidad")
    End Sub

End Class
