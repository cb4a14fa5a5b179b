Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' The civil states.
''' </summary>
Public Class EstadosCiviles
    Inherits Brivitia.Reglas.TablaSimple(Of EstadoCivil)

    ''' <summary>
    ''' Creates a new DataAccess for this instance and passes it to the constructor below, so both
    ''' constructors share the same base setup.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "EstadosCiviles", "IdEstadoCivil", "NombreEstadoCivil")
    End Sub

End Class
