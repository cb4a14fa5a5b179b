''' <summary>
''' The kind of a shed and the weight it bears.
''' </summary>
Partial Public Class Nave

    Public Property IdTipoNave As Short
    Public Property LimiteDeKilos As Integer

End Class
