Imports Brivitia.Datos

''' <summary>
''' CysaBex's parameters: the shared ones (Brivitia.Reglas.Parametros) and the installed system's data.
''' </summary>
Public Class Parametros
    Inherits Brivitia.Reglas.Parametros

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos)
    End Sub

    ''' <summary>
    ''' The system's validity comes from the maker's licence, which these programs do not hold: no
    ''' date of validity is known, so every check of a date against it refuses.
    ''' </summary>
    Public Function GetSistema() As Brivitia.Entidades.Sistema
        Return New Brivitia.Entidades.Sistema()
    End Function

End Class
