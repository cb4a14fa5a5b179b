Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The cash boxes.
''' </summary>
Public Class CajasNombres
    Inherits TablaSimple(Of Brivitia.Entidades.Entidad)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' A plain id-and-name table handled by TablaSimple over generic entities, with IdCaja as the
    ''' key and NombreCaja as the name.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "CajasNombres", "IdCaja", "NombreCaja")
    End Sub

End Class
