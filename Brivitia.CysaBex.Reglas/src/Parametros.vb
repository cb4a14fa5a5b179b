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
    ''' <summary>
    ''' The value of the parameter read under its name, the key the settings screen stores (Publicos
    ''' passes the enum member itself).
    ''' </summary>
    Public Overloads Function GetValorPD(ByVal idParametro As Entidades.Parametro.Parametros, ByVal porDefecto As String) As String
        Return GetValorPD(idParametro.ToString(), porDefecto)
    End Function

    Public Function GetSistema() As Brivitia.Entidades.Sistema
        Return New Brivitia.Entidades.Sistema()
    End Function

End Class
