Imports Brivitia.Datos

''' <summary>
''' Rules of the purchases (supplier vouchers) and of the sharing out of their expenses over the
''' common areas of a complex. A program adds its own sharing (by rack, by share...) by inheriting.
''' </summary>
Public Class Compras
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Compras"
        da = accesoDatos
    End Sub

End Class
