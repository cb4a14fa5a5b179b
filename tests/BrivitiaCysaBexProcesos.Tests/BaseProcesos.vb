Imports Brivitia.Entidades

''' <summary>
''' Creates the cysabex22_procesos database once (database/Brivitia.sql + CysaBex.sql) through the stand-in's command and
''' signs in the shipped user admin at the first branch, as the login does.
''' </summary>
Public Class BaseProcesos
    Public Sub New()
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("cysabex22_procesos", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "CysaBex.sql"))
        Usuario.Actual = New Brivitia.Reglas.Usuarios().GetUno("admin")
    End Sub

    ''' <summary>Sets an application parameter as the settings screen stores it.</summary>
    Public Shared Sub Parametro(ByVal id As String, ByVal valor As String)
        Call New Brivitia.Reglas.Parametros().SetValor(id, valor)
    End Sub
End Class

<CollectionDefinition("cysabex22_procesos")>
Public Class ColeccionProcesos
    Implements ICollectionFixture(Of BaseProcesos)
End Class
