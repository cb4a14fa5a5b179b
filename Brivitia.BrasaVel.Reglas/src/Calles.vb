''' <summary>
''' The streets of a town.
''' </summary>
Public Class Calles
    Inherits Base

    Public Sub New()
        ' NombreEntidad names the entity in Base's error text, so Buscar throws "Calles: no admite
        ' búsquedas."
        NombreEntidad = "Calles"
        da = New Datos.DataAccess
    End Sub

    Public Function GetPorLocalidad(ByVal idLocalidad As Integer) As DataTable
        ' The SqlServer.Calles query shares this instance's da, passed through the inherited
        ' EjecutaConConexion.
        Return EjecutaConConexion(Function() New SqlServer.Calles(da).GetPorLocalidad(idLocalidad))
    End Function

End Class
