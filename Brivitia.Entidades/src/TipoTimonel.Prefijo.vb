''' <summary>
''' The prefix of the licence numbers of a kind of helmsman.
''' </summary>
Partial Public Class TipoTimonel

    Public Property Prefijo As String = String.Empty

End Class
