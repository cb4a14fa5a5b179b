''' <summary>
''' Inherits everything from the entities-layer DsPreventa, adding only a parameterless constructor.
''' </summary>
Public Class DsPreventa
    Inherits Global.Brivitia.BrasaVel.Entidades.DsPreventa

#Region "Declaraciones"

#End Region

    ''' <summary>
    ''' Runs only the implicit base constructor.
    ''' </summary>
    Public Sub New()
    End Sub

End Class
