''' <summary>
''' SiClub's name for the shared audit trail builder.
''' </summary>
Public Class Auditorias
    Inherits Brivitia.SqlServer.Auditorias

    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

End Class
