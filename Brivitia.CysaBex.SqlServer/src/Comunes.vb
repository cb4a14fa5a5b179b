Imports Brivitia.Datos

''' <summary>
''' Base of CysaBex's SQL builders: the shared one (Brivitia.SqlServer.Comunes), under the name
''' that the builders of this part inherit.
''' </summary>
Public Class Comunes
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

End Class
