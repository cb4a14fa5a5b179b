Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The kinds of tax on vouchers.
''' </summary>
Public Class TiposImpuestos
    Inherits TablaSimple(Of TipoImpuesto)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "TiposImpuestos", "IdTipoImpuesto", "NombreTipoImpuesto")
    End Sub

End Class
