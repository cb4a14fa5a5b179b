''' <summary>
''' SiClub's name for the shared audit trail rules.
''' </summary>
Public Class Auditorias
    Inherits Brivitia.Reglas.Auditorias

    Public Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        MyBase.New(accesoDatos)
    End Sub

End Class
