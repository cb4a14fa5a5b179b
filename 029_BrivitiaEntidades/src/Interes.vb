''' <summary>
''' Interés por mora de una categoría de clientes: sus tramos por días de atraso.
''' </summary>
<Serializable()>
Public Class Interes
    Inherits Entidad

    Public Property IdInteres As Integer
    Public Property NombreInteres As String
    Public Property InteresesDias As New List(Of InteresDias)

End Class
