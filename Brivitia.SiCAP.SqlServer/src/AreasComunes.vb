Imports Brivitia.Datos

''' <summary>
''' SQL of the common areas (table AreasComunes); read only.
''' </summary>
Public Class AreasComunes
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' GetAll and Get-by-id both append their clause to this shared column list, so a column added
    ''' here appears in both results.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT AC.IdAreaComun, AC.NombreAreaComun FROM AreasComunes AC"

    Public Function AreasComunes_GA() As DataTable
        Return Consultar(_da, SelectTexto & " ORDER BY AC.NombreAreaComun")
    End Function

    Public Function AreasComunes_G1(ByVal idAreaComun As String) As DataTable
        ' The id is passed to Consultar as the value named @id rather than joined into the SQL
        ' text.
        Return Consultar(_da, SelectTexto & " WHERE AC.IdAreaComun = @id", "@id", idAreaComun)
    End Function

End Class
