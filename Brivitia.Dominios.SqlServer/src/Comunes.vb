''' <summary>
''' Dominios' own name for the shared SQL builder base (the classes here inherit Comunes or
''' Brivitia.Dominios.SqlServer.Comunes); it adds nothing to Brivitia.SqlServer.Comunes.
''' </summary>
Public Class Comunes
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

End Class
