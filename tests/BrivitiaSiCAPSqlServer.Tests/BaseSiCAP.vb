Imports System.IO
Imports Brivitia.Datos

''' <summary>Creates the sicap_sqlserver database once (database/Brivitia.sql + SiCAP.sql) through the stand-in's command.</summary>
Public Class BaseSiCAP
    Public Sub New()
        ' The scripts are looked up in a database folder two levels above the test output
        ' directory.
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("sicap_sqlserver", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "SiCAP.sql"))
    End Sub
End Class

''' <summary>
''' xUnit creates one BaseSiCAP for all classes marked Collection("sicap") and runs those classes
''' sequentially.
''' </summary>
<CollectionDefinition("sicap")>
Public Class ColeccionSiCAP
    Implements ICollectionFixture(Of BaseSiCAP)
End Class
